Imports System.data
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports system
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Dim tree_node_selected As String

    Friend WithEvents TextBox_equ2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_equ1 As System.Windows.Forms.TextBox

    Private Sub btnrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestore.Click
        Dim strupdater As String
        Try
            chk_connection(conStr) 'open db connection 
            Dim objmsgbox As MsgBoxResult
            Dim i As Integer = 0

            ' The connection is opened before this prompt and stays open while the dialog waits;
            ' Finally closes it for both answers.
            objmsgbox = MsgBox("Are you sure you want to Restore deleted item(s)?", MsgBoxStyle.YesNo, Nothing)


            Select Case objmsgbox
                Case MsgBoxResult.Yes
                    ' No WHERE clause, so every group row is set visible again; the -1 is
                    ' concatenated inside quotes and reaches the database as the text '-1'.
                    strupdater = "update tbl_unitgroups set intdisplay = '" & -1 & "'"
                    command = CreateCommand(strupdater)
                    numrow = command.ExecuteNonQuery()

                    ' Unit names are restored only after the groups update succeeds; if the first
                    ' update throws, the Catch runs and this table is left unchanged.
                    strupdater = "update tbl_unitnames set intdisplay = '" & -1 & "'"
                    command = CreateCommand(strupdater)
                    numrow = command.ExecuteNonQuery() 'execute the command 
                    ' Closed before cmdpopulatedelete runs; Finally closes it again, and closing
                    ' an already closed connection does nothing.
                    conn.Close()


                    cmdpopulatedelete(-1)
                    Lab_add_unit.Text = "Operation Undone !"

                Case MsgBoxResult.No
                    Exit Sub
            End Select

        Catch ex As Exception

            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)

        Finally
            sqlStr = ""
            conn.Close()
        End Try
    End Sub




    Private Sub TextBox_equ1_TextChanged(ByVal sender As Object, ByVal e As EventArgs)

        Try
            Dim tbox1 As TextBox
            tbox1 = sender

            ' Dispatch is on the control's Name, so renaming a box in the designer silently stops
            ' its equation from recalculating; numbers 1 to 10 follow the box suffix.
            Select Case sender.name.ToString
                Case "TextBox_equ1"
                    calc_values(1)
                Case "TextBox_equ2"
                    calc_values(2)
                Case "TextBox_equ3"
                    calc_values(3)

                Case "TextBox_equ4"

                    calc_values(4)

                Case "TextBox_equ5"
                    calc_values(5)

                Case "TextBox_equ6"
                    calc_values(6)

                Case "TextBox_equ7"
                    calc_values(7)

                Case "TextBox_equ8"
                    calc_values(8)

                Case "TextBox_equ9"
                    calc_values(9)
                Case "TextBox_equ10"

                    calc_values(10)

            End Select
        Catch ex As Exception
            ' Any failure while calculating, including text that is not yet a number, is handled
            ' by error_pro rather than thrown.
            error_pro(0)
        End Try
    End Sub

    ''' <summary>
    ''' Any of the three boxes recalculates surface tension on each change.
    ''' </summary>
    Private Sub tbox_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_id.TextChanged, tbox_sd.TextChanged, tbox_molw.TextChanged
        sur_ten()
    End Sub

    Private Sub txt_chem_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chem_1.TextChanged, txt_chem_2.TextChanged, txt_chem_3.TextChanged, txt_chem_4.TextChanged
        calc_chem()


    End Sub
    Sub calc_chem()
        ' tree_node_selected must be set before any chemical box changes; Nothing here throws from
        ' ToUpper, and this sub has no Try. Matching is on the upper-cased node text, so only the
        ' wording of the node has to match.
        Select Case tree_node_selected.ToUpper

            Case "CRITICAL CONSTANTS PROPERTIES"
                chem_prop_calculations("CRITICAL")

            Case "LIQUID DIFFUSIVITIES CALCULATIONS"
                chem_prop_calculations("DIFF_LIQUID")
            Case "CHEMICAL ORGANIC PROPERTIES"
                chem_prop_calculations("gas_LIQUID")
            Case "GAS DIFFUSIVITIES CALCULATIONS"
                chem_prop_calculations("GAS_LIQUID")
            Case "PRED. LIQUID HEAT CAP. CALCULATIONS"
                chem_prop_calculations("PRED_HEAT")
            Case "VISCOSITY CALCULATIONS"
                chem_prop_calculations("CAL_VIS")
            Case "THERMAL CONDUCTIVITY-LIQUIDS"
                chem_prop_calculations("THERM_LIQUIDS")
            Case "THERMAL CONDUCTIVITY-GASES"
                chem_prop_calculations("THERM_GASES")
        End Select
    End Sub

    Private Sub ptemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ptemp.TextChanged, vptemp.TextChanged
        ' The calculation runs only once both temperatures are numeric, so typing a partial value
        ' such as "-" leaves chem_p_calc uncalled.
        If IsNumeric(ptemp.Text) And IsNumeric(vptemp.Text) Then
            chem_p_calc()
        End If
    End Sub

    Private Sub tbox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_1.TextChanged, tbox_2.TextChanged, tbox_3.TextChanged, TBox_4.TextChanged, Tbox_5.TextChanged, tbox_6.TextChanged, tbox_7.TextChanged, tbox_8.TextChanged, tbox_9.TextChanged, tbox_10.TextChanged, tbox_11.TextChanged, tbox_12.TextChanged, tbox_13.TextChanged, tbox_14.TextChanged, tbox_15.TextChanged, tbox_16.TextChanged, tbox_17.TextChanged, tbox_18.TextChanged, tbox_19.TextChanged, tbox_20.TextChanged, tbox_21.TextChanged, tbox_22.TextChanged, tbox_23.TextChanged, tbox_24.TextChanged
        ' All 24 boxes share one recalculation, run on every keystroke.
        chem_prop_calculations("SUR_TEN")
    End Sub


    ''' <summary>
    ''' Boxes map to calc_forces as f1-f6 to 1-6, a1-a6 to 7-12 and x1-x3 to 13-15; txt_a3 gives 6 +
    ''' 3 = 9. txt_x4 to txt_x6 raise this event but match no Case, so editing them calculates
    ''' nothing.
    ''' </summary>
    Private Sub txt_f1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_f6.TextChanged, txt_f4.TextChanged, txt_f2.TextChanged, txt_f5.TextChanged, txt_f3.TextChanged, txt_f1.TextChanged, txt_x6.TextChanged, txt_x5.TextChanged, txt_x4.TextChanged, txt_x3.TextChanged, txt_x2.TextChanged, txt_x1.TextChanged, txt_a6.TextChanged, txt_a4.TextChanged, txt_a2.TextChanged, txt_a5.TextChanged, txt_a3.TextChanged, txt_a1.TextChanged
        Dim tbox1 As TextBox
        tbox1 = sender
        Select Case tbox1.Name.ToString
            Case "txt_f1"
                calc_forces(1)
            Case "txt_f2"
                calc_forces(2)
            Case "txt_f3"
                calc_forces(3)
            Case "txt_f4"
                calc_forces(4)
            Case "txt_f5"
                calc_forces(5)
            Case "txt_f6"
                calc_forces(6)
            Case "txt_a1"
                calc_forces(7)
            Case "txt_a2"
                calc_forces(8)
            Case "txt_a3"
                calc_forces(9)
            Case "txt_a4"
                calc_forces(10)
            Case "txt_a5"
                calc_forces(11)
            Case "txt_a6"
                calc_forces(12)
            Case "txt_x1"
                calc_forces(13)
            Case "txt_x2"
                calc_forces(14)
            Case "txt_x3"
                calc_forces(15)
        End Select
    End Sub

    Sub cal_forces_stuff()

        Try
            Dim dtreeview As TreeNode

            ' A root node has no parent, which is treated as no equation chosen; with no node
            ' selected at all, the exception ends the sub in the empty Catch with no message.
            dtreeview = treeView1.SelectedNode.Parent
            Dim dtcal As New Button
            dtcal = tcal ' button for calculating..........


            ' Compared with the "&" mnemonic because this is the menu caption text; any other
            ' previous menu does nothing.
            Select Case mnuselect_previous.ToUpper
                Case "&EQUATION SOLVERS"
                    If Not IsNothing(dtreeview) Then
                        chk_user()
                        ' The parent index is stored before setup_equations runs, and the same
                        ' parent and child indexes are passed to it.
                        i_parent_node = treeView1.SelectedNode.Parent.Index
                        setup_equations(treeView1.SelectedNode.Text, treeView1.SelectedNode.Parent.Index, treeView1.SelectedNode.Index, dtcal)

                    Else
                        errordisplay("No Equation\Selection has been made !")

                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmddatafile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddatafile.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        ' i_data_flag must be set here first, because the filter, search, clear and item handlers
        ' all pass it on.
        i_data_flag = cmdg.SelectedIndex
        cmdpopulategroups(cmdg.SelectedIndex)
    End Sub

    Private Sub cmdfilterby_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdfilterby.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        ' The filter and item lists also fire on other tabs; work is done only on the nutrition
        ' tab.
        If tabmain.SelectedTab.Name.ToLower = "tabnutrition" Then
            pop_items(i_data_flag, cmdg.SelectedValue, "")
        End If

    End Sub

    Private Sub lstitems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstitems.SelectedIndexChanged

        Dim lstb1 As ListBox
        lstb1 = sender
        If tabmain.SelectedTab.Name.ToLower = "tabnutrition" Then
            listviewpopulate(i_data_flag, lstb1.SelectedValue.ToString)
        End If
    End Sub

    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        pop_items(i_data_flag, cmdfilterby.SelectedValue, txtsearch.Text)
    End Sub

    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        txtsearch.Text = ""
        pop_items(i_data_flag, cmdfilterby.SelectedValue, "")
    End Sub

    Private Sub btn_copy_clipb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copy_clipb.Click
        Dim clipdata As New DataObject
        Try
            Dim i_loop As Integer = 0
            Dim str_data As String = ""
            ' Each item is followed by a new line, so three items give three lines plus a trailing
            ' line break.
            For i_loop = 0 To Listdata.Items.Count - 1
                str_data = str_data & Listdata.Items.Item(i_loop).ToString & Environment.NewLine
            Next

            clipdata.SetData(DataFormats.Text, str_data)

            ' Without the copy flag, the text may not stay on the clipboard once the application
            ' exits.
            Clipboard.SetDataObject(clipdata)
            errordisplay("Data copied to clipboard")
        Catch ex As Exception
            errordisplay("Failed ! copy to clipboard")
        End Try

    End Sub

    Private Sub cmb_enumbers_grps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_enumbers_grps.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        ' SelectedIndex is passed into the String parameter sel_value, so the group's index is
        ' matched as text against [section]; the third group, index 2, gives [section] = '2'.
        pop_items_enums(0, cmdg.SelectedIndex, "")

    End Sub

    Sub pop_items_enums(ByVal i_val As Integer, ByVal sel_value As String, ByVal str_search As String)
        Try
            Dim ds As DataSet

            Dim sel_item As String

            Dim datview3 As DataView
            sel_item = ""
            ' The search is a substring match (%text% on both sides), and quotes are doubled so
            ' names containing an apostrophe still match; an empty search lists the whole section.
            If str_search.Length > 0 Then
                sqlStr = "SELECT * FROM vwtbltblenumsdata where [section] = '" & Replace(sel_value, "'", "''") & "' and Name like  '%" & Replace(str_search, "'", "''") & "%' order by idfood asc"
            Else
                sqlStr = "SELECT * FROM vwtbltblenumsdata where [section] = '" & Replace(sel_value, "'", "''") & "' order by idfood asc"
            End If

            chk_connectionnutri(conNutriStr)

            danutri = Createdataconnnutri(sqlStr)
            ds = New DataSet

            danutri.Fill(ds, "vwtbltblenumsdata")
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    datview3 = ds.Tables("vwtbltblenumsdata").DefaultView
                    ' Fill has already finished before the list is bound, so a selection event
                    ' raised by binding can open and close the nutrition connection without
                    ' cutting off the read.
                    lstenums.DataSource = datview3
                    lstenums.DisplayMember = "Name"
                    lstenums.ValueMember = "idfood"
                    ' With no group value, the first row's first column is kept so its details
                    ' show below; if no rows came back, sel_item stays "" and the detail list is
                    ' only cleared.
                    If IsNothing(cmb_enumbers_grps.SelectedValue) Then
                        sel_item = ds.Tables(0).Rows(0).Item(0)
                    End If
                Else

                    errordisplay("No Data to display!")

                End If
            Else

                errordisplay("No Data to display!")
            End If


            If IsNothing(cmb_enumbers_grps.SelectedValue) Then ' populate data
                listviewpop_enums(0, sel_item)
            End If
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            ' The shared query text is cleared whether or not the query succeeded.
            sqlStr = ""
            close_connectionnutri()
        End Try
    End Sub
    Private Sub lstenums_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstenums.SelectedIndexChanged
        Dim lstb1 As ListBox
        lstb1 = sender
        ' Detail lookup runs only while the E-numbers tab is showing.
        If tabmain.SelectedTab.Name.ToLower = "tabenumbers" Then
            listviewpop_enums(0, lstb1.SelectedValue.ToString)
        End If
    End Sub

    Sub listviewpop_enums(ByVal i_val As Integer, ByVal str_prod As String)
        Try
            chk_connectionnutri(conNutriStr)


            lstenums_data.Items.Clear()
            ' idfood is compared as quoted text.
            sqlStr = "SELECT * FROM vwtbltblenumsdata where idfood = '" & Replace(str_prod, "'", "''") & "'"
            command = CreateCommandnutri(sqlStr)
            reader = command.ExecuteReader
            While reader.Read()
                ' Rows whose first column is null are skipped; the view must have at least 11
                ' columns, read by position 0 to 10.
                If Not reader.IsDBNull(0) Then ' show datails
                    ' Replace works on any "-99" inside the text, not just a whole field equal to
                    ' it, so "-99.5" is shown as "No Data.5".
                    lstenums_data.Items.Add("Identification : " & Replace(reader.Item(0).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Name : " & Replace(reader.Item(1).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Section : " & Replace(reader.Item(2).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Description : " & Replace(reader.Item(3).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Products : " & Replace(reader.Item(4).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Issues : " & Replace(reader.Item(5).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Useage : " & Replace(reader.Item(6).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Intake : " & Replace(reader.Item(7).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Diet : " & Replace(reader.Item(8).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Origin : " & Replace(reader.Item(9).ToString, "-99", "No Data"))
                    lstenums_data.Items.Add("Other : " & Replace(reader.Item(10).ToString, "-99", "No Data"))
                End If
            End While
            reader.Close()
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            sqlStr = ""
            close_connectionnutri()
        End Try
    End Sub
    Private Sub btn_search_enums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_search_enums.Click
        ' The combo's index, not its value, becomes the section text, as in the group change
        ' handler.
        pop_items_enums(0, cmb_enumbers_grps.SelectedIndex, txtsearch_enums.Text)
    End Sub

    Private Sub btn_clear_enums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear_enums.Click
        txtsearch_enums.Text = ""
        pop_items_enums(0, cmb_enumbers_grps.SelectedIndex, txtsearch_enums.Text)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim clipdata As New DataObject
        Try
            Dim i_loop As Integer = 0
            Dim str_data As String = ""
            For i_loop = 0 To lstenums_data.Items.Count - 1
                str_data = str_data & lstenums_data.Items.Item(i_loop).ToString & Environment.NewLine
            Next

            clipdata.SetData(DataFormats.Text, str_data)

            Clipboard.SetDataObject(clipdata)
            errordisplay("Data copied to clipboard")
        Catch ex As Exception
            errordisplay("Failed ! copy to clipboard")
        End Try
    End Sub

    Private Sub StoreListingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StoreListingToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/dev?id=DEVELOPER_ID")
    End Sub

    Private Sub FootballToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FootballToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.footyprefree")
    End Sub

    Private Sub BadmintonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BadmintonToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.badminfree")
    End Sub

    Private Sub RadioOnlineMediaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioOnlineMediaToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.radvidfree")
    End Sub

    Private Sub PickleballToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickleballToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.picklefree")
    End Sub

    Private Sub PaytimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaytimeToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.paytimefree")
    End Sub

    Private Sub RacquetballToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RacquetballToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.sportsallfree")
    End Sub

    Private Sub SquashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SquashToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.squashfree")
    End Sub

    Private Sub SudokuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SudokuToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.sudokugame.sudokufree")
    End Sub

    Private Sub TabletennisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabletennisToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.tbltennisfree")
    End Sub

    Private Sub TennisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TennisToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/details?id=com.example.www.tennisfree")
    End Sub

    Private Sub YouTubeChannelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YouTubeChannelToolStripMenuItem.Click
        launch_web("https://www.youtube.com/@examplechannel")
    End Sub

    Private Sub GoogleAppStoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleAppStoreToolStripMenuItem.Click
        launch_web("https://play.google.com/store/apps/dev?id=DEVELOPER_ID")
    End Sub

    Private Sub AmazonAppStoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmazonAppStoreToolStripMenuItem.Click
        launch_web("https://www.amazon.com/s?i=mobile-apps&rh=p_4%3AExample+Vendor&search-type=ss")
    End Sub

    Private Sub Label59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ' Surface tension from tbox_id, tbox_sd and tbox_molw.
    Public Sub sur_ten()
    End Sub

    ' Vapour pressure at the temperature in ptemp / vptemp.
    Public Sub chem_p_calc()
    End Sub

    ' Sets up the panel of the chosen equation (TreeView sender) or solves it (Button sender).
    Public Sub setup_equations(ByVal stext As String, ByVal iparent As Integer, ByVal iindex As Integer, ByVal sender As Object)
        If stext = "Matrics" Then matform.DefInstance.Show() : Exit Sub
    End Sub

    Public Sub calc_value()
    End Sub
End Class
