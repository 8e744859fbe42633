' Fills the unit-conversion combo boxes from database tables and routes selections from the main
' form's tree to the code that shows units, chemical data, data files, chart images, spreadsheets
' or settings. cmdpopulate reads the visible unit groups into one combo and turns the group it
' shows into intgroupnum through set_intergroupnum. It then fills the unit-name combo with that
' group's units and writes the first unit's conversion factor to a label or a textbox.
' setup_units_options picks a branch by parent-node index and then by upper-cased item text,
' calling cmdpopulate, pro_fill_dat, critical_constants_setup or info_charts. chk_user, called
' after many selections, shows a registration dialog when the main form's title says the copy is
' unregistered.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Module mod_common
	
''' <summary>
''' Fills both unit combos and then looks up one conversion factor. selmenu is matched upper-cased
''' against "CONVERT" and "ADDUNIT"; any other value still fills the combos but writes no factor.
''' Any exception is caught and shown through errordisplay, and the Finally block closes the
''' connection on success and on failure alike.
''' </summary>
Public Sub cmdpopulate(ByVal selmenu As String)

        Try
            chk_connection(conStr)

            ' Callers pass lower-case "convert" or "addunit" (see setup_units_options), so
            ' upper-casing here is what makes the later comparisons match.
            selmenu = selmenu.ToUpper

            Dim strquery As String
            Dim ds, ds1 As DataSet
            Dim view As DataView
            Dim view1 As DataView
            Dim rw As DataRowView
            Dim rw1 As DataRowView
            Dim i As Integer
            Dim strentry, groupname As String
			Dim rowcount As Integer
            Dim bolconvertfill As Boolean
			
			' Rows whose intdisplay is 0 are hidden; any other value, including negatives, is
			' loaded.
			strquery = "SELECT * FROM tbl_unitgroups where intdisplay <> 0"
			' da is a shared adapter; it is disposed once the fill is done and is created again on
			' the next call.
			da = Createdataconn(strquery)
			ds = New DataSet
			ds.Clear()
			da.Fill(ds, "tbl_unitgroups")
			da.Dispose()
			
			view = New DataView
			view = ds.Tables("tbl_unitgroups").DefaultView
			
			bolconvertfill = True
			Dim basecombo As New ComboBox
			Dim comboid As New ComboBox

            ' basecombo now refers to the form's own control, so the binding below changes what
            ' the user sees.
            basecombo = MainForm.DefInstance.cmd_unitsgroupadd
            comboid = MainForm.DefInstance.cmb_unitslist1
            basecombo.DataSource = view
            basecombo.DisplayMember = "fld_groupname"
            ' Selects the second visible group. With fewer than two groups, setting index 1 throws
            ' ArgumentOutOfRangeException, which the Catch below reports.
            basecombo.SelectedIndex = 1

            bolconvertfill = False

            rowcount = view.Count
            groupname = ""
			' One pass only, because Exit For leaves after it: the units loaded are those of the
			' group the combo shows. If no group is visible, groupname stays "".
			For Each rw In view
				For i = 0 To view.Table.Columns.Count - 1
					groupname = basecombo.Text
				Next 
				Exit For
			Next 

            chk_connection(conStr)
            ' Must run before the next query, because that query builds its SQL from intgroupnum,
            ' which this call sets from the group name.
            set_intergroupnum(groupname)

            ' The group number goes straight into the SQL text as a number, and only units with a
            ' nonzero intdisplay are kept.
            strquery = "SELECT * FROM tbl_unitnames where intgroup = " & intgroupnum & " and intdisplay <> 0"
			da1 = Createdataconn(strquery)
			ds1 = New DataSet
			da1.Fill(ds1, "tbl_unitnames")
			da1.Dispose()
			view1 = New DataView
			view1 = ds1.Tables("tbl_unitnames").DefaultView
            ds1.Dispose()
			
			bolconvertfill = True
			' Binding the unit combo to view1 lists every unit of the chosen group under its
			' fld_txtunitname1 text.
			comboid.DataSource = view1
            comboid.DisplayMember = "fld_txtunitname1"
            bolconvertfill = False

            For Each rw1 In view1
                For i = 0 To view1.Table.Columns.Count - 1
                    ' Copies column 5 of the first unit row into the combo text, so the first unit
                    ' is the one shown. The inner loop repeats the same assignment once per
                    ' column. If the group has no units, neither loop runs and the text stays as
                    ' the binding left it.
                    comboid.Text = rw1.Item(5).ToString
                Next
                Exit For
            Next

            ' This unit name is the key for the factor lookup below.
            strentry = comboid.Text
			
			' The unit name goes in as an OleDb positional "?" parameter, which OleDb matches by
			' position, not name. The group number is concatenated into the text.
			strquery = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = ? and intgroup = " & intgroupnum

            chk_connection(conStr)
            command = CreateCommand(strquery)
            command.Parameters.AddWithValue("?", strentry)
            ' Each row read overwrites the target control, so if two rows match, the last non-null
            ' factor wins. A NULL factor leaves the control as it was. For example, rows 1000 then
            ' NULL leave "1000" shown.
            reader = command.ExecuteReader
            While reader.Read
                If reader.IsDBNull(0) Then
                Else
                    If selmenu = "CONVERT" Then
                        MainForm.DefInstance.lab_disuntconv.Text = CStr(reader.Item(0))
                    ElseIf selmenu = "ADDUNIT" Then
                        MainForm.DefInstance.txt_unitvalue.Text = CStr(reader.Item(0))
                    End If
                End If
            End While
            reader.Close()

            strquery = ""
        Catch myerror As Exception
            errordisplay("Error in selecting data. Reselect Unit Group and try again. support@vendor.example visit https://vendor.example/support.aspx  Error details : " & myerror.Message)
        Finally
            close_connection()
        End Try
End Sub

    ''' <summary>
    ''' Dispatches a tree selection. sParentNode picks the top-level branch (0 to 6), and selunit,
    ''' upper-cased, picks the item within branches 0 and 1. iCase is passed on only for branches 2
    ''' and 4. invisiable_control(1) always runs first. A parent index outside 0 to 6 does nothing
    ''' beyond that call.
    ''' </summary>
    Public Sub setup_units_options(ByVal selunit As String, ByVal sParentNode As Integer, ByVal iCase As Integer)
        invisiable_control(1)

        Select Case sParentNode
            Case 0
                displayinstructions(Enum_INSTRUC.use_units, "")
                Select Case selunit.ToUpper
                    Case "CONVERT UNIT"
                        ' Stored in lower case; cmdpopulate upper-cases it before comparing.
                        strmenu_select = "convert"
                        invisiable_control(2)
                        ' cmdpopulate catches its own exceptions, so the reset to False after it
                        ' is always reached.
                        bolconvertfill = True
                        cmdpopulate((strmenu_select))
                        bolconvertfill = False

                        ' Puts a default quantity of 1 in place of an empty or zero entry. For
                        ' example, "0" becomes "1", while "0.0" is left as it is, since the test
                        ' compares text.
                        If MainForm.DefInstance.txtconvert.Text = "0" Or MainForm.DefInstance.txtconvert.Text = "" Then
                            MainForm.DefInstance.txtconvert.Text = "1"
                        End If
                    Case "ADD/EDIT"
                        strmenu_select = "addunit"
                        invisiable_control(3)
                        invisiable_control(6)
                        bolconvertfill = True
                        cmdpopulate((strmenu_select))
                        bolconvertfill = False

                        ' Runs after the combos are filled, so the registration dialog opens over
                        ' a form that is already populated.
                        chk_user()
                End Select
            Case 1
                displayinstructions(Enum_INSTRUC.chemical_data, "")
                invisiable_control(9)
                Select Case selunit.ToUpper
                    Case "CHEMICAL INORGANIC PROPERTIES"
                        pro_fill_dat("\chemdata.dat")

                    Case "CHEMICAL ORGANIC PROPERTIES"
                        chk_user()
                        pro_fill_dat("\organicdata.txt")

                    Case "CRITICAL CONSTANTS PROPERTIES"
                        ' The number picks the calculation layout: 1 critical constants, 2 liquid
                        ' diffusivities, 3 gas diffusivities, 4 liquid heat capacity, 5 viscosity,
                        ' 6 liquid thermal conductivity, 7 gas thermal conductivity.
                        critical_constants_setup(1)

                        chk_user()
                    Case "LIQUID DIFFUSIVITIES CALCULATIONS"
                        critical_constants_setup(2)

                    Case "GAS DIFFUSIVITIES CALCULATIONS"
                        critical_constants_setup(3)

                        chk_user()
                    Case "PRED. LIQUID HEAT CAP. CALCULATIONS"
                        critical_constants_setup(4)

                    ' "LIQUIDS", "GASES" and "SOLIDS" are the upper-cased texts of the child nodes
                    ' that chemical_setup adds under Solids/Liquids/Gases Properties.
                    Case "LIQUIDS"
                        chk_user()
                        pro_fill_dat("\liquids.txt")

                    Case "GASES"

                        pro_fill_dat("\gases.txt")
                    Case "SOLIDS"
                        chk_user()
                        pro_fill_dat("\solids.txt")

                    Case "VISCOSITY CALCULATIONS"
                        critical_constants_setup(5)

                    Case "THERMAL CONDUCTIVITY-LIQUIDS"
                        critical_constants_setup(6)

                        chk_user()
                    Case "THERMAL CONDUCTIVITY-GASES"
                        critical_constants_setup(7)

                    Case "THERMODYNAMIC DATA-COMPOUND"
                        pro_fill_dat("\therm1.dat")
                    Case "THERMODYNAMIC DATA-ELEMENT"
                        chk_user()
                        pro_fill_dat("\therm.dat")


                    Case "PHYSICAL CHEMICAL DATA"

                        pro_fill_dat("\hbaldta.dat")
                    Case "SURFACE TENSION CALCULATIONS"
                        chk_user()
                        surface_ten_visible()
                End Select
            Case 2
                displayinstructions(Enum_INSTRUC.data_files, "")
                invisiable_control(10)
                ' The data-files branch hands on all three arguments unchanged, so item matching
                ' for that branch happens inside CdataFiles_Setup.
                Cdatafiles.CdataFiles_Setup(selunit, sParentNode, iCase)

            Case 3
                displayinstructions(Enum_INSTRUC.info_charts, "")
                invisiable_control(11)
                info_charts(selunit)

            Case 4
                displayinstructions(16, "")
                ' The parent index is passed on as text here, not as an integer.
                MainForm.DefInstance.Cspreadsheet_Setup(selunit, CStr(sParentNode), iCase)
            Case 5
                displayinstructions(19, "")
                MainForm.DefInstance.launchunitspro()
            Case 6
                displayinstructions(Enum_INSTRUC.units_set, "")
                ' ShowDialog is modal, so this call returns only after the settings window closes.
                frmsettings.ShowDialog()
        End Select

    End Sub

''' <summary>
''' Maps an upper-cased chart name to an image file for load_image. The first argument is 1 for
''' every named chart. The OPEN FILE, zoom, rotate and flip commands pass 2 to 8 instead. Names with
''' no matching Case do nothing. When a Case holds both calls, their order decides whether the
''' registration dialog opens before or after the image is loaded.
''' </summary>
Public Sub info_charts(ByVal stype As String)
    Select Case stype.ToUpper
        Case "ASTRONOMICAL DATA"    'physics charts
            load_image(1, "\astroproperties.bmp")
        Case "GENERAL MATHS"
            chk_user()
            load_image(1, "\MATHS.BMP")
        Case "GENERAL MATHS 1"
            chk_user()
            load_image(1, "\MATHS1.BMP")
        Case "GENERAL MATHS 2"
            load_image(1, "\MATHS2.BMP")
        Case "GENERAL MATHS 3"
            load_image(1, "\MATHS3.BMP")
        Case "GENERAL MATHS 4"
            chk_user()
            load_image(1, "\MATHS4.BMP")

        Case "OPEN FILE"
            load_image(2, "\chemdata.dat")
        Case "ZOOM IN"
            load_image(3, "\astroproperties.bmp")
        Case "ZOOM OUT"
            load_image(4, "\astroproperties.bmp")
        Case "ROTATE CLOCKWISE"
            load_image(5, "\astroproperties.bmp")
        Case "ROTATE FLIPX"
            load_image(6, "\astroproperties.bmp")
        Case "ROTATE FLIPXY"
            chk_user()
            load_image(7, "\astroproperties.bmp")
        Case "ROTATE FLIPY"
            load_image(8, "\astroproperties.bmp")

        Case "UNITS VALUES"     'units charts
            load_image(1, "\unitvalues.gif")
        Case "UNITS US CONVERSIONS"
            chk_user()
            load_image(1, "\usunits.gif")
        Case "UNITS MEASUREMENTS 1"
            chk_user()
            load_image(1, "\units_1.gif")
        Case "UNITS MEASUREMENTS 2"
            load_image(1, "\units2.gif")
        Case "UNITS MEASUREMENTS 3"
            chk_user()
            load_image(1, "\units3.gif")

        Case "PROPERTIES OF AMIDES 1"       ' charts
            load_image(1, "\propamides1.bmp")
        Case "PROPERTIES OF AMIDES"
            load_image(1, "\propamides.bmp")
        Case "PREPARATION OF ALKYLHALIDES"
            chk_user()
            load_image(1, "\prepalkylhalides.bmp")
        Case "PREPARATION OF ALKYLHALIDES"
            load_image(1, "\prepalkylhalides.bmp")

        Case "PREPARATION OF ALKYENES"
            load_image(1, "\prepalkyenes.bmp")
        Case "PREPARATION OF ALKYENES"
            load_image(1, "\prepalkyenes.bmp")


        Case "PREPARATION OF ALKANES"
            chk_user()
            load_image(1, "\prepalkanes.bmp")
        Case "PREPARATION OF ALKENES"
            load_image(1, "\prepalkenes.bmp")
        Case "PREPARATION OF ALCOHOLS 1"
            load_image(1, "\prepalcohols1.bmp")
        Case "PREPARATION OF ALCOHOLS"
            load_image(1, "\prepalcohols.bmp")
        Case "ELECTRODE CHEMICAL POTENTIALS 1"
            chk_user()
            load_image(1, "\electrodepotential1.bmp")
        Case "ELECTRODE CHEMICAL POTENTIALS"
            load_image(1, "\electrodepot.bmp")
        Case "PROTON CHEMICAL SHIFTS"
            load_image(1, "\chemicalshift.bmp")
        Case "CARBONIONS"
            load_image(1, "\carbanions.bmp")
        Case "AROMATICS"
            load_image(1, "\aromatics.bmp")
        Case "HEAT VALUES"
            chk_user()
            load_image(1, "\heatvalues.bmp")
        Case "ELECTRICAL PROPERTIES"
            load_image(1, "\electricalprop.bmp")
        Case "PREPARATION OF AMINES"
            load_image(1, "\aminesprep.bmp")
        Case "PREPARATION OF CARBOXYLIC ACIDS"
            load_image(1, "\prepcarboxylicacids.bmp")
        Case "PREPARATION OF ETHERS"
            load_image(1, "\prepethers.bmp")
        Case "PREPARATION/REACTION OF ESTERS"
            load_image(1, "\prepreactesters.bmp")
        Case "PREPARATION/REACTION OF ESTERS 1"
            chk_user()
            load_image(1, "\prepreactesters1.bmp")

        Case "PROPERTIES OF ALCOHOLS"
            load_image(1, "\propalcohols.bmp")
        Case "PROPERTIES OF ALKANES"
            load_image(1, "\propalkanes.bmp")
        Case "PROPERTIES OF ALKENES"
            load_image(1, "\propalkenes.bmp")

        Case "PROPERTIES OF AROMATICS"
            chk_user()
            load_image(1, "\proparomatics.bmp")
        Case "PROPERTIES OF CARBOXYLIC ACIDS"
            load_image(1, "\propcarboxacids.bmp")
            ' Here the image is loaded first, so the chart is already set when the registration
            ' dialog appears.
            chk_user()
        Case "PROPERTIES OF ACIDCHLORIDES"
            load_image(1, "\acidchlorides.bmp")
        Case "PROPERTIES OF ALDEHYDES, KETONES"
            load_image(1, "\aldehydesketonesprop.bmp")
        Case "REACTION OF ALCOHOLS"
            load_image(1, "\reactionalcohols.bmp")
        Case "REACTION OF ALKANES"
            load_image(1, "\reactionalkanes.bmp")

        Case "REACTION OF ALKENES"
            load_image(1, "\reactionalkenes.bmp")
        Case "REACTION OF ALKENES 1"
            chk_user()
            load_image(1, "\reactionalkenes1.bmp")
        Case "REACTION OF ALKYNES"
            load_image(1, "\reactionalkynes.bmp")
        Case "REACTION OF BENZENE"
            load_image(1, "\reactionbenzene.bmp")
        Case "REACTION OF EPOXIDES"
            load_image(1, "\reactionepoxides.bmp")
        Case "REACTION OF CARBOXYLIC ACIDS"
            load_image(1, "\reactionscarboxacids.bmp")
        Case "REACTION OF ACIDCHLORIDES"
            chk_user()
            load_image(1, "\acidchloridesreact.bmp")
        Case "REACTION OF ALDEHYDES"
            load_image(1, "\aldehydesprepreaction.bmp")
        Case "REACTION OF AMIDES"
            load_image(1, "\amidesreaction.bmp")
        Case "REACTION OF AMINES"
            load_image(1, "\aminesreaction.bmp")
            chk_user()

        Case "REACTION OF AMINES 1"
            load_image(1, "\aminesreaction1.bmp")

        Case "IRONIZATION ENERGIES OF GASEOUS ATOMS"
            load_image(1, "\ioneng_1.gif")
        Case "IRONIZATION ENERGIES OF GASEOUS ATOMS 1"
            load_image(1, "\ioneng_2.gif")
        Case "IRONIZATION ENERGIES OF GASEOUS ATOMS 2"
            load_image(1, "\ioneng_3.gif")

        Case "LATTICE ENGERGY"
            load_image(1, "\laticeeng.gif")

        Case "STANDARD ENTHALPIES OF FORMATION OF GASEOUS ATOMS"
            load_image(1, "\stdenth.gif")
        Case "STANDARD HEATS OF FORMATION OF COMPOUNDS 1"
            load_image(1, "\stdheats_1.gif")
        Case "STANDARD HEATS OF FORMATION OF COMPOUNDS 2"
            load_image(1, "\stdheats_2.gif")
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 1"
            load_image(1, "\stdheatsorg_1.gif")
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 2"
            load_image(1, "\stdheatsorg_2.gif")
            chk_user()
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 3"
            load_image(1, "\stdheatsorg_3.gif")
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 4"
            load_image(1, "\stdheatsorg_4.gif")
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 5"
            load_image(1, "\stdheatsorg_5.gif")
            chk_user()
        Case "STANDARD HEATS DATA FOR INORGANIC AND ORGANIC COMPOUNDS 6"
            load_image(1, "\stdheatsorg_6.gif")

    End Select
End Sub

''' <summary>
''' The test is a case-sensitive substring match on the main form's title. The dialog is modal, but
''' the caller carries on with its own work once the dialog closes, so nothing is blocked beyond
''' that wait.
''' </summary>
Public Sub chk_user()

	If MainForm.DefInstance.Text.Contains("Unregistered") Then
        frmaboutregversion.ShowDialog()
    End If

End Sub

Public Sub units_solutions(ByVal input As Double, ByVal factor As Double)
	
End Sub

Public Sub units_check()
	
End Sub

Public Sub ascii_check()	
	' Sends a Backspace keystroke to whichever control has focus, removing the character before
	' its caret.
	System.Windows.Forms.SendKeys.Send("{backspace}")
End Sub

Private Sub units_options_false()
	
	With MainForm.DefInstance
	End With
	
End Sub

''' <summary>
''' Hides all ten equation labels and their ten matching textboxes; none are shown again here.
''' </summary>
Public Sub heat_options_false()
    With MainForm.DefInstance

        .Lab_equs1.Visible = False
        .Lab_equs2.Visible = False
        .Lab_equs3.Visible = False
        .Lab_equs4.Visible = False
        .Lab_equs5.Visible = False
        .Lab_equs6.Visible = False
        .Lab_equs7.Visible = False
        .Lab_equs8.Visible = False
        .Lab_equs9.Visible = False
        .Lab_equs10.Visible = False

        .TextBox_equ1.Visible = False
        .TextBox_equ2.Visible = False
        .TextBox_equ3.Visible = False
        .TextBox_equ4.Visible = False
        .TextBox_equ5.Visible = False
        .TextBox_equ6.Visible = False
        .TextBox_equ7.Visible = False
        .TextBox_equ8.Visible = False
        .TextBox_equ9.Visible = False
        .TextBox_equ10.Visible = False

    End With
End Sub

''' <summary>
''' Image.FromStream needs its stream to stay open as long as the image is used, so the file stream
''' opened here is left open.
''' </summary>
Public Sub image_load(ByVal file_name As String)

    ' Read through a stream, so that the Windows path goes through the file system the program
    ' runs on (MONO_IOMAP) rather than straight to the image library.
    MainForm.DefInstance.picbox_equations.Image = Image.FromStream(IO.File.OpenRead(System.Windows.Forms.Application.StartupPath & "\image" & filename))
    MainForm.DefInstance.picbox_equations.Image = Image.FromStream(IO.File.OpenRead(System.Windows.Forms.Application.StartupPath & "\image" & filename))
End Sub

''' <summary>
''' Adds the chemical-data entries to the main tree. The texts of the top-level nodes, upper-cased,
''' are what setup_units_options compares against in branch 1. Each node gets the same image index
''' for its normal and selected state, so its icon does not change when selected.
''' </summary>
Public Sub chemical_setup(ByVal menu_item As String)
    MainForm.DefInstance.treeView1.Visible = True

    set_invisible_panels()

    With MainForm.DefInstance.treeView1

        ' Nodes.Add returns the new node's index, and n keeps it so that .Nodes(n) can fetch a
        ' parent node right after adding it.
        n = .Nodes.Add(New TreeNode("Chemical Inorganic Properties", 2, 2))
        n = .Nodes.Add(New TreeNode("Chemical Organic Properties", 1, 1))
        n = .Nodes.Add(New TreeNode("Critical Constants Properties", 3, 3))
        n = .Nodes.Add(New TreeNode("Gas Diffusivities Calculations", 4, 4))
        n = .Nodes.Add(New TreeNode("Liquid Diffusivities Calculations", 5, 5))
        n = .Nodes.Add(New TreeNode("Physical Chemical Data", 6, 6))
        n = .Nodes.Add(New TreeNode("Pred. Liquid heat cap. calculations", 6, 6))

        n = .Nodes.Add(New TreeNode("Solids/Liquids/Gases Properties", 7, 7))
        ' root1 is the node just added; its three children are the Liquids, Gases and Solids
        ' entries that branch 1 matches.
        root1 = .Nodes(n)
        root1.Nodes.Add(New TreeNode("Liquids"))
        root1.Nodes.Add(New TreeNode("Gases"))
        root1.Nodes.Add(New TreeNode("Solids"))

        n = .Nodes.Add(New TreeNode("Surface Tension Calculations", 8, 8))

        n = .Nodes.Add(New TreeNode("Thermodynamic Data", 9, 9))
        root3 = .Nodes(n)
        root3.Nodes.Add(New TreeNode("Compound"))
        root3.Nodes.Add(New TreeNode("Element"))

        n = .Nodes.Add(New TreeNode("Thermal Conductivity Data", 10, 10))
        root2 = .Nodes(n)
        root2.Nodes.Add(New TreeNode("Therm Liquids"))
        root2.Nodes.Add(New TreeNode("Therm Gases"))

      
        n = .Nodes.Add(New TreeNode("Viscosity Calculations", 11, 11))

    End With

End Sub

''' <summary>
''' Adds six top-level calculation nodes to the main tree in the same way as chemical_setup, but
''' with no child nodes.
''' </summary>
Public Sub chemical_Calcutions_setup()

    MainForm.DefInstance.treeView1.Visible = True

    set_invisible_panels()

    With MainForm.DefInstance.treeView1
        n = .Nodes.Add(New TreeNode("Chemical stoic.", 2, 2))
        n = .Nodes.Add(New TreeNode("Dilutions", 1, 1))
        n = .Nodes.Add(New TreeNode("Distillation - Smoker", 3, 3))
        n = .Nodes.Add(New TreeNode("Heat calculations", 4, 4))
        n = .Nodes.Add(New TreeNode("Situation solvers", 5, 5))
        n = .Nodes.Add(New TreeNode("Mole calculations", 6, 6))

    End With

End Sub
End Module
