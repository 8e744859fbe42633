' Sets up the shared main window and drives what it shows. It lays out the docked panels and grids
' on MainForm.DefInstance, resets the twenty chemistry result labels, opens web addresses and
' external programs, writes each tool's usage text into rtxt_instr, and rebuilds the side tree
' menu for each tool. Every routine works on the single default MainForm instance, not on a form
' passed in. The tree builders share the module fields n and root1, and each builder clears
' treeView1 first, so only the last menu built is shown. setup_windows ends by selecting the first
' unit node and showing the units text, so the tree must already hold a root with a child by that
' point.
Option Strict Off
Option Explicit On
Partial Module mod_common

    ''' <summary>
    ''' Lays out the main window once and then opens it on the units tool. Any exception in the
    ''' block goes to programissue with the routine name. A failure part way keeps the layout steps
    ''' already applied and skips the rest, including the tab switch and node selection.
    ''' </summary>
    Public Sub setup_windows()
        Try
            ' The With block evaluates DefInstance once, and every member below belongs to that
            ' one form instance.
            With MainForm.DefInstance
                .treeView1.Height = 128
                ' Docking comes before the width copy two lines down, so grpdatagrid is sized from
                ' pan_datafiles after the panel's Dock change, not before it.
                .pan_datafiles.Dock = DockStyle.Fill
                .DataGridViewData.Dock = DockStyle.Fill
                .grpdatagrid.Width = .pan_datafiles.Width
                ' Left 0, together with the copied width, makes the group box span its container
                ' from the left edge.
                .grpdatagrid.Left = 0

                ' Each tool container fills its parent, so whichever panel is visible takes the
                ' whole area; the setup routines such as set_invisible_panels choose which one
                ' that is.
                .grpbox_chemical.Dock = DockStyle.Fill
                .grpbox_chemical.BackColor = System.Drawing.Color.White
                .panel_equations.Dock = DockStyle.Fill
                .GroupBox2.Dock = DockStyle.Fill
                .GroupBox3.Dock = DockStyle.Fill
                .panel_unit.Dock = DockStyle.Fill

                .impan.Dock = DockStyle.Fill

                ' impan is hidden here and keeps its own size; load_image gives pb1 the filled size
                ' of impan when a chart opens.
                .pb1.Top = 0
                .pb1.Left = 0
                .pb1.Width = .impan.Width
                .pb1.Height = .impan.Height
                .Frame2_truss.Dock = DockStyle.Fill
                .pan_heat.Dock = DockStyle.Fill
                ' Grid heights are fixed pixel values: 220 for molgrid, DataGridView2 and
                ' DataGridHeat, and 400 for DataGridViewData.
                .molgrid.Height = 220
                .DataGridView2.Height = 220
                .DataGridViewData.Height = 400
                .DataGridHeat.Height = 220

                ' The numbered frames are docked to fill as well, so each takes the whole client
                ' area of its parent when shown.
                .Frame1.Dock = DockStyle.Fill
                .Frame3.Dock = DockStyle.Fill
                .Frame8.Dock = DockStyle.Fill
                .Frame9.Dock = DockStyle.Fill
                .Frame2.Dock = DockStyle.Fill

                ' mnuselect_previous holds a menu caption. In Windows Forms the ampersand marks
                ' the access key letter, so it is part of the stored text and any comparison with
                ' this value has to include it.
                mnuselect_previous = "&MAIN FUNCTIONS"
                ' setup_units runs before the tab switch and the node selection, because the lines
                ' after it index into the first root of treeView1 and that root's first child, so
                ' the tree has to be filled by then.
                setup_units()
                ' SelectTab with a string picks the TabPage whose Name is Tabunits, not the page
                ' whose caption shows that text.
                .tabmain.SelectTab("Tabunits")
                Dim tv1 As TreeView = .treeView1
                Dim myNode As TreeNode = .treeView1.Nodes(0)
                ' Nodes(0).Nodes(0) is the first child of the first root. If either level is
                ' empty, the indexer throws ArgumentOutOfRangeException and control jumps to the
                ' Catch, so the instructions text is not shown. Setting SelectedNode also raises
                ' the tree's selection events, so any AfterSelect handler runs here.
                tv1.SelectedNode = .treeView1.Nodes(0).Nodes(0)

                ' use_units has the value 0, so this shows the Case 0 unit conversion text.
                displayinstructions(Enum_INSTRUC.use_units)
            End With
        Catch ex As Exception
            ' Only the exception message and the routine name are passed on; the error is not
            ' rethrown, so the caller carries on as if setup finished.
            programissue(ex.Message.ToString, "Setup_Windows")
        End Try
    End Sub
    ''' <summary>
    ''' Sets all twenty answer labels, lab_chem_ans_1 to lab_chem_ans_20, to show 0. There is no
    ''' handler here, so an exception goes back to the caller.
    ''' </summary>
    Public Sub clear_data_display_values()
        With MainForm.DefInstance
            ' Option Strict Off lets the Integer 0 convert implicitly to the string "0" for Text;
            ' under Option Strict On this assignment would not compile.
            .lab_chem_ans_1.Text = 0
            .lab_chem_ans_2.Text = 0
            .lab_chem_ans_3.Text = 0
            .lab_chem_ans_4.Text = 0
            .lab_chem_ans_5.Text = 0
            .lab_chem_ans_6.Text = 0
            .lab_chem_ans_7.Text = 0
            .lab_chem_ans_8.Text = 0
            .lab_chem_ans_9.Text = 0
            .lab_chem_ans_10.Text = 0
            .lab_chem_ans_11.Text = 0
            .lab_chem_ans_12.Text = 0
            .lab_chem_ans_13.Text = 0
            .lab_chem_ans_14.Text = 0
            .lab_chem_ans_15.Text = 0
            .lab_chem_ans_16.Text = 0
            .lab_chem_ans_17.Text = 0
            .lab_chem_ans_18.Text = 0
            .lab_chem_ans_19.Text = 0
            .lab_chem_ans_20.Text = 0
        End With
    End Sub

    ''' <summary>
    ''' Shows webp in the embedded WebBrowser1 and brings its tab forward; launch_web calls it as
    ''' the fallback when the shell cannot open the address.
    ''' </summary>
    Public Sub launchie(ByVal webp As String)

        Try
            With MainForm.DefInstance
                ' Navigate starts the load and returns, so a page that fails to load later raises
                ' nothing here. Only errors thrown by the call itself reach the Catch, and if
                ' Navigate throws, the tab switch below is skipped.
                .WebBrowser1.Navigate(webp)
                .tabmain.SelectTab("TabWebPage")
            End With

        Catch ex As Exception
            ' The message names the address and asks the user to check the connection; the
            ' exception text itself is not shown.
            errordisplay("Error finding website : " & webp & " check your internet connection and try again.")
        End Try

    End Sub

    ''' <summary>
    ''' Tries to open webp outside the program first and falls back to the embedded browser tab.
    ''' </summary>
    Public Sub launch_web(ByVal webp As String)

        Try
            Try
                ' Process.Start given an address hands it to the shell, which opens it with the
                ' program registered for it, for example the default browser for an http address.
                Process.Start(webp)
            Catch ex As Exception
                ' Any failure of the shell start, whatever its cause, goes to the embedded browser
                ' instead of to an error message.
                launchie(webp)
            End Try
        Catch ex As Exception
            ' Reached only if something escapes the fallback; it shows the same wording launchie
            ' uses for its own errors.
            errordisplay("Error finding website : " & webp & " check your internet connection and try again.")
        End Try

    End Sub

    ''' <summary>
    ''' Starts an external program through one of two Process components on the form, chosen by
    ''' whether arguments are given. process_start("app.exe", "") or a Nothing second argument uses
    ''' Processhelp with only FileName set. process_start("app.exe", "data.txt") uses Processapps
    ''' with FileName and Arguments. A reused component keeps any other StartInfo values it held
    ''' from earlier runs.
    ''' </summary>
    Public Sub process_start(ByVal startapp As String, ByVal startcommands As String)
        Try
            ' Or evaluates both sides. In Visual Basic, comparing a Nothing string with "" gives
            ' True without throwing, so Nothing and empty text both take this branch.
            If IsNothing(startcommands) = True Or startcommands = "" Then
                MainForm.DefInstance.Processhelp.StartInfo.FileName = startapp
                ' Start runs with whatever StartInfo Processhelp currently holds; only FileName is
                ' changed here.
                MainForm.DefInstance.Processhelp.Start()
            Else
                MainForm.DefInstance.Processapps.StartInfo.FileName = startapp
                MainForm.DefInstance.Processapps.StartInfo.Arguments = startcommands
                MainForm.DefInstance.Processapps.Start()
            End If
        Catch ex As Exception
            ' Any failure to start, for example a missing file, is shown to the user with the
            ' exception message appended; nothing is rethrown.
            errordisplay("The following error occured while attempting to start the process, if the error persists contact: support@engtools.example or visist: https://engtools.example/support.aspx " & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sets rtxt_instr to the usage text for tool number icase (0 to 31). Any other value leaves
    ''' rtxt_instr unchanged. restring is read only by case 9. Lines are split with vbCr, and str_s1
    ''' keeps the last text built, since it is a public module field.
    ''' </summary>
    ' The instruction texts of displayinstructions, named by the tab that shows them.
    Public Enum Enum_INSTRUC
        ''' <summary>
        ''' Each value equals the icase number that displayinstructions switches on, so use_units
        ''' selects Case 0. Numbers with a Case but no name here (1, 5, 7 to 19, 23 and 24) can only
        ''' be passed as plain Integers.
        ''' </summary>
        use_units = 0
        chemical_data = 2
        equation_solvers = 3
        info_charts = 4
        data_files = 6
        Ext_Programs = 20
        ''' <summary>
        ''' units_set is 21, which gives the settings text; the unit conversion text is use_units at
        ''' 0. Changing any value here changes which text the name shows.
        ''' </summary>
        units_set = 21
        media_player = 22
        explorer = 25
        calculator = 26
        procs = 27
        chem_designer = 28
        plotting_Graphs = 29
        use_periodic = 30
        nutrition = 31
    End Enum

    ''' <summary>
    ''' Each case builds the whole text in str_s1 by concatenation and assigns it once at the end,
    ''' so rtxt_instr is replaced, never appended to. icase is an Integer, so Enum_INSTRUC values
    ''' and plain numbers are both accepted.
    ''' </summary>
    Public Sub displayinstructions(ByVal icase As Integer, Optional ByVal restring As String = "")
        With MainForm.DefInstance
            Select Case icase
                Case 0
                    ' Case 0 is the startup text set by setup_windows; it covers both the unit
                    ' converter and the calculator.
                    str_s1 = "METHOD of USE : " & vbCr & "Select Unit Group, Select Unit Conversion,enter a numeric value to convert and the result will be displayed in both conversions." & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/unitconvert.aspx"
                    str_s1 = str_s1 & " For Calculator details view Help online https://engtools.example/calcu.aspx"
                    .rtxt_instr.Text = str_s1
                Case 1
                    ' Cases 1 and 9 share the work situation steps. Case 1 asks for all other
                    ' variables, while case 9 asks for all required ones and adds a closing
                    ' sentence.
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Select a Work Situation to solve for from the side Selection tree menu. " & vbCr
                    str_s1 = str_s1 & "2. Enter a numerical value for all other variables. " & vbCr
                    str_s1 = str_s1 & "Calculations and results displayed on every number entered.To recalculate enter a number."
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/sitcalcs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 2
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Select a Chemical Data Properties to be displayed from the side Selection tree menu." & vbCr
                    str_s1 = str_s1 & "2. Depending on the selection made chemical properties can be found by either selecting the compound via dropdown list on compounds and/or "
                    str_s1 = str_s1 & " entering required details of the compound and Calculations,results displayed on every number entered.To recalculate enter a number." & vbCr
                    str_s1 = str_s1 & " For details on each chemical data item view the Help manual (option on Menu) or online https://engtools.example/chemhelpgen.aspx"
                    .rtxt_instr.Text = str_s1
                Case 3
                    ' Cases 3, 7 and 8 all end on the same equation help page. Cases 3 and 8 word
                    ' the steps for picking an equation from the tree, case 7 for pressing a
                    ' calculate button.
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Select a Equation to solve for from the side Selection tree menu. " & vbCr
                    str_s1 = str_s1 & "2. Enter/change a numerical value for a variable and claculation for the other variables is done and displayed. "
                    str_s1 = str_s1 & "Calculations,results displayed on every number entered.To recalculate enter a number. The result will be displayed."
                    str_s1 = str_s1 & " View the Help manual (option on Menu) or online https://engtools.example/equhelpgen.aspx"
                    .rtxt_instr.Text = str_s1
                Case 4
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Select one of the menu items on the side Selection tree menu. " & vbCr
                    str_s1 = str_s1 & "Select one of the displayed menu options to display a chart of it's information. The displayed chart can be moved by clicking and holding the left mouse button on the chart and  "
                    str_s1 = str_s1 & "moving the mouse at the sametime. Further chart options can be found under the OPTION selection on the Seletion tree menu."
                    str_s1 = str_s1 & " View the Help manual (option on Menu) or online https://engtools.example/infocharts.aspx"
                    .rtxt_instr.Text = str_s1
                Case 5
                    str_s1 = "METHOD of USE : " & vbCr & "Select one of the menu items on the side Selection tree menu. "
                    str_s1 = str_s1 & "GRAPH FILE OPERATIONS allows the Open/Print/Save operations for the graph. GRAPH OPERATIONS allows the selection many predefined equation graphs, custom graphs. After selection of a graph "
                    str_s1 = str_s1 & "enter the graph requirements on the graph selection tab. Click the NEXT button to go to the next tab to complete the graph. Click the "
                    str_s1 = str_s1 & " Draw Graph button on the Draw Graphs tab to display the graph. PIE graphs and Data entry graphs can be created on the PIE CHARTS and DATA ENTRY tabs. "
                    str_s1 = str_s1 & " View the Help manual (option on Menu) or online https://engtools.example/chemzgraph.aspx"
                    .rtxt_instr.Text = str_s1
                Case 6
                    str_s1 = "METHOD of USE : " & vbCr & "Select one of the menu items on the side Selection tree menu. "
                    str_s1 = str_s1 & "FILE OPERATIONS allows the creation/save/edit of data files. DATA FILES allows the display of preconfigured files."
                    str_s1 = str_s1 & "View the Help manual (option on Menu) or online https://engtools.example/chemdatadisplay.aspx"
                    .rtxt_instr.Text = str_s1
                Case 7
                    str_s1 = "METHOD of USE : " & vbCr & "Enter approperiate numerical values in each of the displayed input boxes. " & vbCr
                    str_s1 = str_s1 & "Press the calculate button. Results will be displayed." & vbCr
                    str_s1 = str_s1 & "View the Help manual (option on Menu) or online https://engtools.example/equhelpgen.aspx"
                    .rtxt_instr.Text = str_s1
                Case 8
                    str_s1 = "METHOD of USE : " & vbCr & " Select a Equation to solve for from the side selection tree menu.  " & vbCr
                    str_s1 = str_s1 & "2. Enter a numeric value (i.e. 1) for all the required variables. Calculations,results displayed on every number entered.To recalculate enter a number. The result will be displayed." & vbCr
                    str_s1 = str_s1 & "View the Help manual (option on Menu) or online https://engtools.example/equhelpgen.aspx"
                    .rtxt_instr.Text = str_s1
                Case 9
                    ' restring comes first, then vbCr. For example, displayinstructions(9, "Pipe
                    ' flow") shows Pipe flow on the first line with the method text below it; with
                    ' the default empty restring, the text opens with a blank line.
                    str_s1 = restring & vbCr
                    str_s1 = str_s1 & "METHOD of USE : " & vbCr & "Step 1. Select a Work Situation to solve for from the side Selection tree menu. " & vbCr
                    str_s1 = str_s1 & "2. Enter a numerical value for all required variables. " & vbCr
                    str_s1 = str_s1 & "Calculations,results displayed on every number entered.To recalculate enter a number. The result will be displayed."
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/sitcalcs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 10
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Select a Force/Structure Diagram from the side Selection tree menu. " & vbCr
                    str_s1 = str_s1 & "2. Enter/change a numerical value for a variable and claculation for the other variables is done and displayed.  " & vbCr
                    str_s1 = str_s1 & "To recalculate enter a number for a variable. The results will be displayed."
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/sforcecalcs.aspx"
                    .rtxt_instr.Text = str_s1
                ' Case 11 gives the entry order for the heat balance tool: stream and phase change
                ' counts first, then each component per stream, then each phase change.
                Case 11 'Heat balance
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Enter the Number of Feed, Product Streams and Phase Changes in thesystem, then "
                    str_s1 = str_s1 & " press ok to proceed. " & vbCr
                    str_s1 = str_s1 & "Step 2. For each Feed,Product streams enter data for each componet in each of the feed/product streams, one componet feed/streams one at a time,"
                    str_s1 = str_s1 & " press the NEXT COMPONENT button to proceed to the ext componet. After the feed/product streams are completed,"
                    str_s1 = str_s1 & " enter the phase change data for each phase change one at at time." & vbCr
                    str_s1 = str_s1 & "Use the buttons below to proceed to the next component/feed/product/phase change."
                    str_s1 = str_s1 & " Once all streams, phase changes etc have been entered final results are displayed in the grid below."
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/heatbal.aspx"
                    .rtxt_instr.Text = str_s1

                Case 12 'molecular Weight Calculator
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Enter the number of components/elements within the compound and click the OK button. " & vbCr
                    str_s1 = str_s1 & "Step 2. Select the current units representing the data." & vbCr
                    str_s1 = str_s1 & "Step 3. Enter details of each component, Click the Next Component button for each component. After the last compoents/elements details have been entered the results will appear in the Grid below."
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/malcalc.aspx"
                    .rtxt_instr.Text = str_s1
                ' Case 13 carries its own worked example: 200 as a stream's total mass, 0.5 as its
                ' percentage, and ? for each unknown, with at most two unknowns solved at once.
                Case 13
                    str_s1 = "METHOD of USE : " & vbCr & "Step 1. Enter the numeric amounts (i.e. 200 for the total mass of stream 1 and a percentage value 0.5) for each particular known stream for a particular substance.  " & vbCr
                    str_s1 = str_s1 & "Step 2. Enter a Question Mark (?) for the unknown amounts, only two (2) unknwn amounts can be solved at once, (i.e. ? for total mass of stream 2 and a ? for "
                    str_s1 = str_s1 & "the percentage of stream 2). Click the CALCULATE button to determine the solutions for the known amounts. "
                    str_s1 = str_s1 & "In this case stream 2 total mass and percentage. " & vbCr
                    str_s1 = str_s1 & "The results will appear in the Grid below." & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/dicalcs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 14 'distillation
                    str_s1 = "Calculation of stages using Smoker equations/method. METHOD of USE : " & vbCr & "Step 1. "
                    str_s1 = str_s1 & "Enter all the required numeric data into the coresponding input boxes, then press the Calculate button. "
                    str_s1 = str_s1 & "The number of stages will be calculated. " & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/distcalcs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 15
                    str_s1 = "Calculations of data of the compounds in a chemical reaction. METHOD of USE : " & vbCr & "Step 1. 1. "
                    str_s1 = str_s1 & "Enter stoicimetric coefficient factors and compound names for each compound in the equation : i.e. A =1, chem1 = CH4(methane) etc. " & vbCr
                    str_s1 = str_s1 & "Step 2. Enter known values for each compound i.e. mass, Molecular weight, coversion % etc . "
                    str_s1 = str_s1 & "and enter a Question Mark(?) for the MASS values to be calculated. Only 2 unknowns can be calculated at once. " & vbCr
                    str_s1 = str_s1 & "Step 3. Click the Calculate button once all the above information has been completed. " & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/chemrcalcs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 16
                    ' Cases 16 to 19 describe tools shown as separate programs and give only a
                    ' short summary and the help pointer.
                    str_s1 = "Excel spreadsheets will be displayed. Follow the help included within the spreadsheet or " & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/chemspreadsheets.aspx"
                    .rtxt_instr.Text = str_s1
                Case 17
                    str_s1 = "ChemDesigner program will be displayed. Enables the drawing/display of chemical compounds. " & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/chemdes.aspx"
                    .rtxt_instr.Text = str_s1
                Case 18
                    str_s1 = "ProSim program will be displayed. Enables the simulation/construction of a process situation. " & vbCr
                    str_s1 = str_s1 & " For details view the Help manual (option on Menu) or online https://engtools.example/prosimgraphs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 19
                    str_s1 = "UnitsPro program will be displayed. Enables unit conversions to be added/edited and calculated. " & vbCr
                    str_s1 = str_s1 & "For details view the Help manual (option on Menu) or online https://engtools.example/unitsprodetails.aspx"
                    .rtxt_instr.Text = str_s1
                Case 20
                    str_s1 = "Select the external program to use either from the treeview menu or the buttons on the Programs Tab below. " & vbCr
                    str_s1 = str_s1 & "For details view the Help manual (option on Menu) or online https://engtools.example/externalprogs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 21
                    ' ChrW(160) is a non-breaking space, so the text after the comma does not wrap
                    ' onto a new line at that point.
                    str_s1 = "The Settings module allows users to specify the settings for the media player," & ChrW(160) & " Web Browser and the general program. Settings for "
                    str_s1 = str_s1 & "Ripping and Burning can be set directly via Windows Media Player.  " & vbCr
                    str_s1 = str_s1 & "For details view Help online https://engtools.example/unitsset.aspx"
                    .rtxt_instr.Text = str_s1
                Case 22
                    ' The & operator adds no separator between pieces, so each piece in this case
                    ' carries its own leading or trailing space to keep the joined words apart.
                    str_s1 = "ChemPlayer provides a media player and web browser. The interface is with media "
                    str_s1 = str_s1 & " player and allows playing of various types of media files. Music (mp3,wma,wav, "
                    str_s1 = str_s1 & " flac etc) and video files (DVD,avi, mp4, vob etc) The software also provides "
                    str_s1 = str_s1 & " cdrom ripping and burning interfaces."
                    str_s1 = str_s1 & " Interfaces with playlists, enables to add files to playlists, creation of "
                    str_s1 = str_s1 & " playlists."
                    str_s1 = str_s1 & " Add/create personal media/web files/addresses to the Disk TreeView. Files, "
                    str_s1 = str_s1 & " directories can be dragged from the files view into the playnow viewlist and "
                    str_s1 = str_s1 & " this also applies to the burn and rip screens. ChemPlayer "
                    str_s1 = str_s1 & " is free software. The software is also contained in our other products i.e. "
                    str_s1 = str_s1 & "For details view the Help manual (option on Menu) or online https://engtools.example/webplayer.aspx"
                    .rtxt_instr.Text = str_s1
                Case 23
                    str_s1 = "Allows for the ripping of music cd's to the harddrive in a different format "
                    str_s1 = str_s1 & "(mp3,wma etc). Bascially place a music cd in the CDRom drive, select the cdrom "
                    str_s1 = str_s1 & "drive, load in the files, specify which files to rip and then click the RIP "
                    str_s1 = str_s1 & "button. The process uses the windows media player, so ripping settings changes "
                    str_s1 = str_s1 & "can be made via windows media player rip settings.i.e. which format to rip in "
                    str_s1 = str_s1 & "etc. The ripped files are added to the &quot;recently added music&quot; playlist."
                    str_s1 = str_s1 & "For details view online https://engtools.example/webplayerip.aspx"
                    .rtxt_instr.Text = str_s1
                Case 24
                    str_s1 = "Allows the burning of files to a CDRom/DVD drive. Bascially the required files "
                    str_s1 = str_s1 & "to be burned are displayed in the Burn Window List View. the files can be "
                    str_s1 = str_s1 & "dragged directly from Windows Explorer or from the expore window. "
                    str_s1 = str_s1 & "Once the files have been selected, the CDRom/DVD writer has to be selected, enter a label name for the CDrom and then "
                    str_s1 = str_s1 & " press the Start Burn button on the menu bar. The files will be burned to the "
                    str_s1 = str_s1 & " disc. Media files will be burned to a folder according to there type i.e. videos "
                    str_s1 = str_s1 & "to the video folder, music to the music folder, general files to the other "
                    str_s1 = str_s1 & " folder. The settings are drawn from Windows Media Player, so configuration can "
                    str_s1 = str_s1 & " be done via Windows Media Player settings."
                    str_s1 = str_s1 & "For details view online https://engtools.example/webplayerburn.aspx"
                    .rtxt_instr.Text = str_s1
                Case 25
                    str_s1 = "To go to a web page/search the web enter text in the &quot;web search&quot; textbox, press "
                    str_s1 = str_s1 & "the enter key or magnifying glass picture and the page search will be displayed "
                    str_s1 = str_s1 & "in the focused web tab."
                    str_s1 = str_s1 & "For details view Help online https://engtools.example/webplayer.aspx"
                    .rtxt_instr.Text = str_s1
                Case 26
                    ' Case 26 is the calculator sentence alone; case 0 also carries this sentence
                    ' after the unit conversion text.
                    str_s1 = "For Calculator details view Help online https://engtools.example/calcu.aspx"
                    .rtxt_instr.Text = str_s1
                Case 27
                    str_s1 = "Enables the cronstruction of a process flow simulation between common flow equipment i.e. pumps, vessels, valves .... "
                    str_s1 = str_s1 & "Bascially select your required equipment by adding rows of items (first column) in the grid that will be linked together. "
                    str_s1 = str_s1 & "Select each equipments input and output items. "
                    str_s1 = str_s1 & "Alter each of the equipments flows, timing, valve flow connections."
                    str_s1 = str_s1 & "Select the process go button. Green lines indicate flow between equipment. "
                    str_s1 = str_s1 & "See results by scrolling the grid to the right or using ur mouse hover over the equipment item. "
                    str_s1 = str_s1 & "For details view Help online https://engtools.example/prodetails.aspx"
                    .rtxt_instr.Text = str_s1
                Case 28
                    str_s1 = "Chemdesigner is a chemical drawing/displaying program. It has custom symbols and a whole range of pre-drawn chemical compounds which can be inserted and moved to anywhere on the screen. Graphic items such as lines and circles can also be drawn. "
                    str_s1 = str_s1 & "Text can be entered and moved to anywhere on the screen. "
                    str_s1 = str_s1 & "The program is easy to use. Simply insert images from the pre-drawn images or insert different images, create text and graphic items to represent the required chemical compound or process. "
                    str_s1 = str_s1 & "Items can be easily deleted and drawings can be saved and edited."
                    str_s1 = str_s1 & "Inserted Text and Images can be moved around. Using the properties menu various combinations of lines, fonts can be used. "
                    str_s1 = str_s1 & "Read below for description of all the menu items. For details view Help online https://engtools.example/chemdes.aspx"
                    .rtxt_instr.Text = str_s1
                Case 29
                    str_s1 = "Data can be presented in many different graphical ways. "
                    str_s1 = str_s1 & "Basically data can be entered in the data grid, pasted from the windows "
                    str_s1 = str_s1 & "clipboard or drag & dropped directly onto the graph area or data grid from another program and"
                    str_s1 = str_s1 & "then displayed in the graph area. Various 2D and 3D graphs may be drawn. Data may be saved, copied to an image file,"
                    str_s1 = str_s1 & "graphs may be printed. Some 15 and more graph styles can be used to represent data. "
                    str_s1 = str_s1 & "Data is entered interms of rows and columns. For details view Help online https://engtools.example/graphs.aspx"
                    .rtxt_instr.Text = str_s1
                Case 30
                    str_s1 = "Represents the Periodic Table. Simply hover (or mouseclick) on a element and information about the element will be displayed. For details view Help online https://engtools.example/pertable.aspx"
                    .rtxt_instr.Text = str_s1
                Case 31
                    ' Case 31 is the nutrition text, reached through Enum_INSTRUC.nutrition; its
                    ' data source credit is part of the shown text.
                    str_s1 = "Select data file, select food group,click displayed food product to view data. Use search to filter products for the selected group. "
                    str_s1 = str_s1 & "Data obtained USDA http://ndb.nal.usda.gov/ and Australia and New Zealand Food Standards http://www.foodstandards.gov.au/Pages/default.aspx from 2017."
                    .rtxt_instr.Text = str_s1
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Replaces the side tree with the spreadsheet menu. set_invisible_panels runs first, then the
    ''' tree is shown, emptied and refreshed before one root with four children is added.
    ''' </summary>
    Public Sub spreadsheet_setup()
        set_invisible_panels()
        MainForm.DefInstance.treeView1.Visible = True
        ' Clear removes every node of the previous tool's menu, so the new root is the only
        ' top-level node and Add returns index 0.
        MainForm.DefInstance.treeView1.Nodes.Clear()
        ' Refresh repaints the emptied tree straight away, before the new nodes go in.
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            ' TreeNode(text, 2, 2) uses image index 2 from the tree's ImageList both normally and
            ' when selected. Nodes.Add returns the new node's position, which is kept in the
            ' shared field n and used to fetch the node back as root1; root1 points at this root
            ' until another builder overwrites it.
            n = .Nodes.Add(New TreeNode("Spreadsheets", 2, 2))
            root1 = .Nodes.Item(n)
            ' Child texts keep their leading x as they stand, so code that matches nodes by Text
            ' has to use these exact strings.
            root1.Nodes.Add(New TreeNode("xHeat Transfer"))
            root1.Nodes.Add(New TreeNode("xPiping"))
            root1.Nodes.Add(New TreeNode("xCosting"))
            root1.Nodes.Add(New TreeNode("xFluid Transfer"))
        End With
    End Sub

    ''' <summary>
    ''' Builds the external programs menu on the same pattern as spreadsheet_setup: hide the panels,
    ''' clear the tree, then add one root.
    ''' </summary>
    Public Sub programs_setup()
        set_invisible_panels()
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            n = .Nodes.Add(New TreeNode("External Programs", 2, 2))
            root1 = .Nodes.Item(n)
            ' With program_val equal to 3, neither child is added and the External Programs root
            ' stands alone. Any other value, for example 1, gives UnitsPro and then Spreadsheets,
            ' in that order.
            If program_val <> 3 Then
                root1.Nodes.Add(New TreeNode("UnitsPro"))
            End If
            If program_val <> 3 Then
                root1.Nodes.Add(New TreeNode("Spreadsheets"))
            End If

        End With
    End Sub

    ''' <summary>
    ''' Unlike the other builders, this does not call set_invisible_panels, so panel visibility
    ''' stays as the caller left it. ioptions 0 to 5 each give one root with its commands; any other
    ''' value, 6 included, leaves the tree visible but empty after the Clear.
    ''' </summary>
    Public Sub setup_sidetree(ByVal ioptions As Integer)
        'used for web,media and calculator stuff
        With MainForm.DefInstance.treeView1
            .Visible = True
            .Nodes.Clear()
            .Refresh()
            Select Case ioptions

                ' Child indexes follow the Add order, so Go Home Web page is child 0 and Open New
                ' Web Tab Page is child 6.
                Case 0 'web
                    n = .Nodes.Add(New TreeNode("Web Browser", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("Go Home Web page"))
                    root1.Nodes.Add(New TreeNode("<< Previous Page"))
                    root1.Nodes.Add(New TreeNode("Next Page >>"))
                    root1.Nodes.Add(New TreeNode("Refresh Web page"))
                    root1.Nodes.Add(New TreeNode("Stop Web page load"))
                    root1.Nodes.Add(New TreeNode("Go to Web page"))
                    root1.Nodes.Add(New TreeNode("Open New Web Tab Page"))
                ' The media menu lists the player commands followed by six of the web commands;
                ' Open New Web Tab Page appears only under the web root.
                Case 1 'media
                    n = .Nodes.Add(New TreeNode("Media", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("Open File Explorer"))
                    root1.Nodes.Add(New TreeNode("Switch (Player/Web)"))
                    root1.Nodes.Add(New TreeNode("Display Settings"))
                    root1.Nodes.Add(New TreeNode("Open File"))
                    root1.Nodes.Add(New TreeNode("Import CDRom"))
                    root1.Nodes.Add(New TreeNode("Play"))
                    root1.Nodes.Add(New TreeNode("Stop"))

                    root1.Nodes.Add(New TreeNode("Go Home Web page"))
                    root1.Nodes.Add(New TreeNode("<< Previous Page"))
                    root1.Nodes.Add(New TreeNode("Next Page >>"))
                    root1.Nodes.Add(New TreeNode("Refresh Web page"))
                    root1.Nodes.Add(New TreeNode("Stop Web page load"))
                    root1.Nodes.Add(New TreeNode("Go to Web page"))
                Case 2 'calculator
                    n = .Nodes.Add(New TreeNode("Calculator", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("Copy to Clipboard"))
                    root1.Nodes.Add(New TreeNode("Paste from Clipboard"))
                ' Several child texts repeat across menus; Open File, for instance, sits under
                ' Media, Prosim, ChemDesigner and Graphs. Only a node's root tells which tool a
                ' given Text belongs to.
                Case 3 'Prosim
                    n = .Nodes.Add(New TreeNode("Prosim", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("Save File"))
                    root1.Nodes.Add(New TreeNode("Open File"))
                    root1.Nodes.Add(New TreeNode("Add New Item"))
                    root1.Nodes.Add(New TreeNode("Start Process"))
                    root1.Nodes.Add(New TreeNode("Stop Process"))
                    root1.Nodes.Add(New TreeNode("Display Settings"))
                    root1.Nodes.Add(New TreeNode("Print"))
                    root1.Nodes.Add(New TreeNode("Print Preview"))
                    root1.Nodes.Add(New TreeNode("Clear Design"))
                Case 4 'ChemDesigner
                    n = .Nodes.Add(New TreeNode("ChemDesigner", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("New Design"))
                    root1.Nodes.Add(New TreeNode("Open File"))
                    root1.Nodes.Add(New TreeNode("Save File"))
                    root1.Nodes.Add(New TreeNode("Print"))
                    root1.Nodes.Add(New TreeNode("Print Preview"))
                Case 5 'Graphs
                    n = .Nodes.Add(New TreeNode("Graphs", 2, 2))
                    root1 = .Nodes.Item(n)
                    root1.Nodes.Add(New TreeNode("Open File"))
                    root1.Nodes.Add(New TreeNode("Save File"))
                    root1.Nodes.Add(New TreeNode("Save as Image File"))
                    root1.Nodes.Add(New TreeNode("Paste Clipboard"))
                    root1.Nodes.Add(New TreeNode("Graph Data/Settings"))
                    root1.Nodes.Add(New TreeNode("Print"))
                    root1.Nodes.Add(New TreeNode("Print Preview"))
                    root1.Nodes.Add(New TreeNode("Print Page"))
                    root1.Nodes.Add(New TreeNode("Clear Graph"))
                Case 6

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Builds the settings menu: one Options root holding the single SetUnits child, after hiding
    ''' the tool panels with set_invisible_panels as spreadsheet_setup and programs_setup do.
    ''' </summary>
    Public Sub unitsset_setup()
        set_invisible_panels()
        MainForm.DefInstance.treeView1.Visible = True
        MainForm.DefInstance.treeView1.Nodes.Clear()
        MainForm.DefInstance.treeView1.Refresh()
        With MainForm.DefInstance.treeView1
            ' The tree was just cleared, so n is 0 again and root1 now refers to the Options root
            ' until the next builder runs.
            n = .Nodes.Add(New TreeNode("Options", 2, 2))
            root1 = .Nodes.Item(n)
            root1.Nodes.Add(New TreeNode("SetUnits"))
        End With
    End Sub

End Module
