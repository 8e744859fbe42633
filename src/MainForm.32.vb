' Event handlers and helpers of the main form. They restore hidden unit records, route edits in
' the many input boxes to the chemical, force and equation calculators, and list nutrition and
' E-number records read through OleDb. They also copy listings to the clipboard, open store and
' channel pages, and set up and solve the equation chosen in treeView1. State is shared through
' form fields: tree_node_selected picks the chemical calculation and i_data_flag the nutrition
' data set. i_parent_node, stored by cal_forces_stuff, tells calc_value which engine and code list
' to use. setup_equations must show a leaf's boxes and captions before calc_value reads them, and
' every database routine clears the shared sqlStr and closes its connection in Finally.
Imports System.data
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports system
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Caption of the chosen tree entry. calc_chem and btn_chem_1_Click upper-case it and compare
    ''' it with fixed captions to pick a calculation code or a group form.
    ''' </summary>
    Dim tree_node_selected As String

    ''' <summary>
    ''' The ten input boxes of the equation panel. TextBox_equ1_TextChanged passes each box's edits
    ''' to calc_values with the box's number, and calc_value copies TextBox_equk into q(k-1) only
    ''' while that box is visible.
    ''' </summary>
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

    ''' <summary>
    ''' Puts back every hidden unit group and unit name after a Yes answer, then rebuilds the list
    ''' with cmdpopulatedelete(-1). A No answer leaves the database untouched.
    ''' </summary>
    Private Sub btnrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestore.Click
        Dim strupdater As String
        Try
            ' The shared connection must be open before CreateCommand builds the two update
            ' commands.
            chk_connection(conStr) 'open db connection 
            Dim objmsgbox As MsgBoxResult
            Dim i As Integer = 0

            objmsgbox = MsgBox("Are you sure you want to Restore deleted item(s)?", MsgBoxStyle.YesNo, Nothing)


            Select Case objmsgbox
                Case MsgBoxResult.Yes
                    ' No WHERE clause, so every row of the table gets intdisplay -1, not only the
                    ' rows hidden last. The number is joined into a quoted literal, giving '-1'.
                    strupdater = "update tbl_unitgroups set intdisplay = '" & -1 & "'"
                    command = CreateCommand(strupdater)
                    numrow = command.ExecuteNonQuery()

                    strupdater = "update tbl_unitnames set intdisplay = '" & -1 & "'"
                    command = CreateCommand(strupdater)
                    numrow = command.ExecuteNonQuery() 'execute the command 
                    ' Closed before the list is refilled; Finally closes it again on every path,
                    ' including the No branch and errors.
                    conn.Close()


                    cmdpopulatedelete(-1)
                    Lab_add_unit.Text = "Operation Undone !"

                Case MsgBoxResult.No
                    ' Leaving here still runs Finally, so sqlStr is cleared and the connection
                    ' closed.
                    Exit Sub
            End Select

        Catch ex As Exception

            ' Any failure in the connection or in either update ends here, and the exception text
            ' is appended to the message shown by errordisplay.
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)

        Finally
            ' sqlStr is form-wide and shared by the query routines, so each of them empties it
            ' when done.
            sqlStr = ""
            conn.Close()
        End Try
    End Sub




    ''' <summary>
    ''' One handler for all ten equation boxes. The sender's name picks the number passed to
    ''' calc_values, so TextBox_equ7 gives 7.
    ''' </summary>
    Private Sub TextBox_equ1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox_equ1.TextChanged, TextBox_equ2.TextChanged, TextBox_equ3.TextChanged, TextBox_equ4.TextChanged, TextBox_equ5.TextChanged, TextBox_equ6.TextChanged, TextBox_equ7.TextChanged, TextBox_equ8.TextChanged, TextBox_equ9.TextChanged, TextBox_equ10.TextChanged

        Try
            Dim tbox1 As TextBox
            tbox1 = sender

            ' Late-bound read of the sender's Name. A sender whose name matches no case does
            ' nothing.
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
            ' Any exception raised inside calc_values is reported through error_pro(0) rather than
            ' stopping the form.
            error_pro(0)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the three surface-tension inputs recomputes at once, on every keystroke.
    ''' </summary>
    Private Sub tbox_id_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_id.TextChanged, tbox_sd.TextChanged, tbox_molw.TextChanged
        sur_ten()
    End Sub

    ''' <summary>
    ''' The four chemical inputs recompute the calculation tied to the chosen tree entry.
    ''' </summary>
    Private Sub txt_chem_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_chem_1.TextChanged, txt_chem_2.TextChanged, txt_chem_3.TextChanged, txt_chem_4.TextChanged
        calc_chem()


    End Sub
    ''' <summary>
    ''' Maps the upper-cased caption in tree_node_selected to the code chem_prop_calculations
    ''' expects. A caption matching no case leaves the results as they were. The codes for organic
    ''' properties and gas diffusivities differ only in letter case.
    ''' </summary>
    Sub calc_chem()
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

    ''' <summary>
    ''' Recalculates only when both temperature boxes hold numbers, so a half-typed or empty value
    ''' is skipped instead of being converted.
    ''' </summary>
    Private Sub ptemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ptemp.TextChanged, vptemp.TextChanged
        If IsNumeric(ptemp.Text) And IsNumeric(vptemp.Text) Then
            chem_p_calc()
        End If
    End Sub

    ''' <summary>
    ''' Shows the picked compound from the file pro_fill_dat loaded.
    ''' </summary>
    Private Sub Combox_dataload_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combox_dataload.SelectedIndexChanged
        ' Looks up the compound named by the combo text in the data file held in chem_datafile.
        search_chemdat(chem_datafile, Combox_dataload.Text)
    End Sub

    ''' <summary>
    ''' The structure buttons open the form that adds up the groups for the chosen property and
    ''' button; the form writes its sums into lab_chem_ans_* and closes itself through its
    ''' DefInstance. A button with no form asks for its contribution, written to the answer label
    ''' of its own number.
    ''' </summary>
    Private Sub btn_chem_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_chem_1.Click, btn_chem_2.Click, btn_chem_3.Click, btn_chem_4.Click, btn_chem_5.Click, btn_chem_6.Click, btn_chem_7.Click
        ' "btn_chem_" is nine characters, so Mid from position 10 leaves the button's number. For
        ' example, btn_chem_7 gives "7" and ibtn 7, which also picks the answer label
        ' lab_chem_ans_7 below.
        Dim ibtn As Integer = CInt(Mid(sender.Name, 10))
        ' Stays Nothing for every caption and button without a form, which sends the click to the
        ' input box.
        Dim frm As Form = Nothing
        Select Case tree_node_selected.ToUpper
            Case "CRITICAL CONSTANTS PROPERTIES"
                Select Case ibtn
                    Case 1 : frm = non_ring.DefInstance
                    Case 2 : frm = ring.DefInstance
                    Case 3 : frm = Halo.DefInstance
                    Case 4 : frm = oxy.DefInstance
                    Case 5 : frm = nitro.DefInstance
                    Case 6 : frm = sul.DefInstance
                    Case 7 : frm = mis.DefInstance
                End Select
            Case "PRED. LIQUID HEAT CAP. CALCULATIONS"
                Select Case ibtn
                    Case 1 : frm = Alkane.DefInstance
                    Case 2 : frm = in_a_ring.DefInstance
                    Case 3 : frm = oxy_gen.DefInstance
                    Case 4 : frm = hal_gen.DefInstance
                    Case 5 : frm = nit_gen.DefInstance
                End Select
            Case "LIQUID DIFFUSIVITIES CALCULATIONS"
                ' Under liquid diffusivities only button 2 has a form; the other buttons ask for
                ' their value directly.
                If ibtn = 2 Then frm = diff_liq_2.DefInstance
            Case "VISCOSITY CALCULATIONS"
                ' Under viscosity, button 1 opens viscal and every other button opens bvisc.
                If ibtn = 1 Then frm = viscal.DefInstance Else frm = bvisc.DefInstance
        End Select
        If frm Is Nothing Then
            ' Find searches GroupBox2 and its child controls by name. Indexing (0) takes the first
            ' match, and throws if no label of that name exists.
            Dim lab As Label = GroupBox2.Controls.Find("lab_chem_ans_" & ibtn, True)(0)
            ' The label's current text is offered as the default. Cancelling InputBox returns an
            ' empty string, which then clears the label.
            lab.Text = InputBox(sender.Text & " contribution =", GroupBox2.Text, lab.Text)
        Else
            ' Modal, so this handler waits until the group form has written its sums and closed.
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Any of the 24 group-count boxes reruns the same surface-tension calculation that sur_ten
    ''' runs.
    ''' </summary>
    Private Sub tbox_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbox_1.TextChanged, tbox_2.TextChanged, tbox_3.TextChanged, TBox_4.TextChanged, Tbox_5.TextChanged, tbox_6.TextChanged, tbox_7.TextChanged, tbox_8.TextChanged, tbox_9.TextChanged, tbox_10.TextChanged, tbox_11.TextChanged, tbox_12.TextChanged, tbox_13.TextChanged, tbox_14.TextChanged, tbox_15.TextChanged, tbox_16.TextChanged, tbox_17.TextChanged, tbox_18.TextChanged, tbox_19.TextChanged, tbox_20.TextChanged, tbox_21.TextChanged, tbox_22.TextChanged, tbox_23.TextChanged, tbox_24.TextChanged
        chem_prop_calculations("SUR_TEN")
    End Sub


    ''' <summary>
    ''' Maps each box to a calc_forces number: txt_f1 to txt_f6 give 1 to 6, txt_a1 to txt_a6 give 7
    ''' to 12, and txt_x1 to txt_x3 give 13 to 15. For example, txt_a2 gives 8. txt_x4 to txt_x6 are
    ''' handled but match no case, so their edits call nothing.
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

    ''' <summary>
    ''' Sends the chosen equation leaf to setup_equations, but only while the previous menu choice
    ''' is the equation-solver menu. The "&amp;" is the accelerator mark kept in the menu text.
    ''' </summary>
    Sub cal_forces_stuff()

        Try
            Dim dtreeview As TreeNode

            ' A top-level category has no parent, which leads to the "no selection" message below.
            ' With no node selected at all, reading Parent throws and the empty Catch ends the
            ' call silently.
            dtreeview = treeView1.SelectedNode.Parent
            Dim dtcal As New Button
            ' tcal is a Button, so setup_equations takes its Button branch and passes the leaf's
            ' position to calc_values instead of building the panel.
            dtcal = tcal ' button for calculating..........


            Select Case mnuselect_previous.ToUpper
                Case "&EQUATION SOLVERS"
                    If Not IsNothing(dtreeview) Then
                        chk_user()
                        ' Stored so calc_value later knows which category, and so which engine and
                        ' code list, the leaf belongs to.
                        i_parent_node = treeView1.SelectedNode.Parent.Index
                        setup_equations(treeView1.SelectedNode.Text, treeView1.SelectedNode.Parent.Index, treeView1.SelectedNode.Index, dtcal)

                    Else
                        errordisplay("No Equation\Selection has been made !")

                    End If

            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The chosen data set's index is kept in i_data_flag, which the later item, search and detail
    ''' calls pass on.
    ''' </summary>
    Private Sub cmddatafile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddatafile.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        i_data_flag = cmdg.SelectedIndex
        cmdpopulategroups(cmdg.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Refills the item list only while the nutrition tab is showing; an empty search string means
    ''' no name filter.
    ''' </summary>
    Private Sub cmdfilterby_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdfilterby.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        If tabmain.SelectedTab.Name.ToLower = "tabnutrition" Then
            pop_items(i_data_flag, cmdg.SelectedValue, "")
        End If

    End Sub

    ''' <summary>
    ''' Shows the details of the chosen item, again only on the nutrition tab, keyed by the list's
    ''' value member.
    ''' </summary>
    Private Sub lstitems_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstitems.SelectedIndexChanged

        Dim lstb1 As ListBox
        lstb1 = sender
        If tabmain.SelectedTab.Name.ToLower = "tabnutrition" Then
            listviewpopulate(i_data_flag, lstb1.SelectedValue.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Applies the search text within the current data set and filter.
    ''' </summary>
    Private Sub btnsearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearch.Click
        pop_items(i_data_flag, cmdfilterby.SelectedValue, txtsearch.Text)
    End Sub

    ''' <summary>
    ''' Empties the search box and lists the filter's items again without a name filter.
    ''' </summary>
    Private Sub btn_clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear.Click
        txtsearch.Text = ""
        pop_items(i_data_flag, cmdfilterby.SelectedValue, "")
    End Sub

    ''' <summary>
    ''' Joins every line of Listdata into one text, each line followed by a line break (the last one
    ''' too), and places it on the clipboard as plain text. A clipboard failure only shows a
    ''' message.
    ''' </summary>
    Private Sub btn_copy_clipb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_copy_clipb.Click
        Dim clipdata As New DataObject
        Try
            Dim i_loop As Integer = 0
            Dim str_data As String = ""
            For i_loop = 0 To Listdata.Items.Count - 1
                str_data = str_data & Listdata.Items.Item(i_loop).ToString & Environment.NewLine
            Next

            clipdata.SetData(DataFormats.Text, str_data)

            Clipboard.SetDataObject(clipdata)
            errordisplay("Data copied to clipboard")
        Catch ex As Exception
            errordisplay("Failed ! copy to clipboard")
        End Try

    End Sub

    ''' <summary>
    ''' SelectedIndex is an Integer passed to a String parameter, so the section is matched against
    ''' the index as text. Index 2 queries section '2'.
    ''' </summary>
    Private Sub cmb_enumbers_grps_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_enumbers_grps.SelectedIndexChanged
        Dim cmdg As ComboBox
        cmdg = sender
        pop_items_enums(0, cmdg.SelectedIndex, "")

    End Sub

    ''' <summary>
    ''' Lists the E-numbers of one section in lstenums, filtered by name when str_search is not
    ''' empty. When the group combo has no selected value, it also shows the details of the first
    ''' row found.
    ''' </summary>
    Sub pop_items_enums(ByVal i_val As Integer, ByVal sel_value As String, ByVal str_search As String)
        Try
            Dim ds As DataSet

            Dim sel_item As String

            Dim datview3 As DataView
            sel_item = ""
            If str_search.Length > 0 Then
                ' Single quotes in both values are doubled before being placed in the SQL
                ' literals, so a search for O'Brien becomes 'O''Brien'. The LIKE pattern matches
                ' the text anywhere in the name.
                sqlStr = "SELECT * FROM vwtbltblenumsdata where [section] = '" & Replace(sel_value, "'", "''") & "' and Name like  '%" & Replace(str_search, "'", "''") & "%' order by idfood asc"
            Else
                sqlStr = "SELECT * FROM vwtbltblenumsdata where [section] = '" & Replace(sel_value, "'", "''") & "' order by idfood asc"
            End If

            ' The nutrition database has its own connection, separate from the unit database used
            ' by btnrestore_Click.
            chk_connectionnutri(conNutriStr)

            danutri = Createdataconnnutri(sqlStr)
            ds = New DataSet

            ' The table is named in the DataSet so it can be fetched by name below.
            danutri.Fill(ds, "vwtbltblenumsdata")
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    datview3 = ds.Tables("vwtbltblenumsdata").DefaultView
                    ' The list shows each row's Name and returns its idfood as SelectedValue.
                    ' lstenums_SelectedIndexChanged relies on that value.
                    lstenums.DataSource = datview3
                    lstenums.DisplayMember = "Name"
                    lstenums.ValueMember = "idfood"
                    If IsNothing(cmb_enumbers_grps.SelectedValue) Then
                        ' The first column of the first row is taken as the id to show when the
                        ' combo offers no selected value.
                        sel_item = ds.Tables(0).Rows(0).Item(0)
                    End If
                Else

                    ' An empty result leaves the list bound to its previous data and only shows a
                    ' message.
                    errordisplay("No Data to display!")

                End If
            Else

                errordisplay("No Data to display!")
            End If


            ' With no rows found, sel_item is still empty, so the details query looks for idfood
            ' ''.
            If IsNothing(cmb_enumbers_grps.SelectedValue) Then ' populate data
                listviewpop_enums(0, sel_item)
            End If
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            sqlStr = ""
            ' Runs after errors too, so the nutrition connection is always closed by this routine.
            close_connectionnutri()
        End Try
    End Sub
    ''' <summary>
    ''' Shows the chosen E-number's details, only while the E-numbers tab is showing.
    ''' </summary>
    Private Sub lstenums_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstenums.SelectedIndexChanged
        Dim lstb1 As ListBox
        lstb1 = sender
        If tabmain.SelectedTab.Name.ToLower = "tabenumbers" Then
            listviewpop_enums(0, lstb1.SelectedValue.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Fills lstenums_data with eleven labelled lines for each row whose idfood matches str_prod. A
    ''' row whose first column is null adds nothing.
    ''' </summary>
    Sub listviewpop_enums(ByVal i_val As Integer, ByVal str_prod As String)
        Try
            chk_connectionnutri(conNutriStr)


            ' Cleared first, so the list holds only the current item's lines.
            lstenums_data.Items.Clear()
            ' Quotes in the id are doubled as in pop_items_enums; the id is compared as a quoted
            ' string.
            sqlStr = "SELECT * FROM vwtbltblenumsdata where idfood = '" & Replace(str_prod, "'", "''") & "'"
            command = CreateCommandnutri(sqlStr)
            reader = command.ExecuteReader
            While reader.Read()
                If Not reader.IsDBNull(0) Then ' show datails
                    ' Replace works on any occurrence inside the text, so a stored -99 shows as
                    ' "No Data", and a value such as -990 would show as "No Data0".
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
            ' Closed before Finally closes the connection.
            reader.Close()
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            sqlStr = ""
            close_connectionnutri()
        End Try
    End Sub
    Private Sub btn_search_enums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_search_enums.Click
        ' Runs the name search within the section given by the group combo's index.
        pop_items_enums(0, cmb_enumbers_grps.SelectedIndex, txtsearch_enums.Text)
    End Sub

    ''' <summary>
    ''' Clears the search box and passes the now empty text, which lists the whole section again.
    ''' </summary>
    Private Sub btn_clear_enums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_clear_enums.Click
        txtsearch_enums.Text = ""
        pop_items_enums(0, cmb_enumbers_grps.SelectedIndex, txtsearch_enums.Text)
    End Sub

    ''' <summary>
    ''' Copies the E-number detail lines to the clipboard the same way btn_copy_clipb_Click copies
    ''' Listdata.
    ''' </summary>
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

    ''' <summary>
    ''' This handler and the ones below it each open one fixed store or channel page through
    ''' launch_web.
    ''' </summary>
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
        chem_prop_calculations("SUR_TEN")
    End Sub

    ' Vapour pressure at the temperature in ptemp / vptemp: the compound's record is read again and
    ' its values worked out at the two temperatures.
    Public Sub chem_p_calc()
        ' Reads a fixed data file name rather than chem_datafile, which the combo handler uses.
        search_chemdat("\hbaldta.dat", Combox_dataload.Text)
    End Sub

    ' Sets up the panel of the chosen equation (TreeView sender) or solves it (Button sender).
    ' Engine codes clash from one engine to another, so a leaf is known by its category (iparent)
    ' and its position under it (iindex), which give the engine's setup code for the leaf (lists
    ' in tree order). A leaf left with code 0 has no label code and is not available.
    Public Sub setup_equations(ByVal stext As String, ByVal iparent As Integer, ByVal iindex As Integer, ByVal sender As Object)
        ' The "Matrics" leaf opens its own form without modal waiting, and returns before any
        ' panel or picture is changed.
        If stext = "Matrics" Then matform.DefInstance.Show() : Exit Sub
        Dim icode As Integer = 0
        ' A TreeView sender means a leaf was chosen: the panels are reset, the engine's setup
        ' shows the right boxes and captions, and the picture is loaded.
        If TypeOf sender Is TreeView Then
            panel_equations.Visible = True
            Frame2_truss.Visible = False
            pan_heat.Visible = False
            heat_options_false()
            clear_equas_res()
            cleardisplayres()
            lab_equname.Text = stext
            displayinstructions(Enum_INSTRUC.equation_solvers)
            ' Set to the blank picture before the engine call; image_load at the end loads
            ' whatever filename holds then.
            filename = "\picclear.wmf"
            Select Case iparent
                Case 0 To 10 ' design equations, numbered on through their categories in tree order
                    ' Each entry is the first code of a category minus one, so the differences are
                    ' the category sizes (4, 15, 4, 4, 15, 7, 7, 2, 8, 4). For example, iparent 2
                    ' and iindex 0 give 19 + 0 + 1 = 20.
                    icode = New Integer() {0, 4, 19, 23, 27, 42, 49, 56, 58, 66, 70}(iparent) + iindex + 1
                    design_eqs(icode)
                Case 11 ' Distillation, by distans case
                    ' The seven distillation leaves map to the codes 175 to 181 in the order the
                    ' tree shows them, not ascending.
                    icode = New Integer() {180, 181, 179, 178, 177, 176, 175}(iindex)
                    dist_eqs(icode)
                Case 12 ' Electrical Equations; the second "Vi = N(d@/dt)" takes the labels of the first
                    ' Leaf 34 keeps code 34 instead of 35, so leaves 33 and 34 share the same
                    ' setup.
                    icode = If(iindex = 34, 34, iindex + 1)
                    elect_eqs(icode)
                Case 13 ' Heat Equations
                    icode = iindex + 1
                    heat_eq(icode)
                Case 14 ' Phyics Equations (53 to 79 are the Asc("5") to Asc("O") cases)
                    ' Some numbers are skipped (19, 28, 29, 33 and others), so from leaf 18 on the
                    ' code runs ahead of the position. For example, iindex 18 gives 20.
                    icode = New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 20, 21, 22, 23, 24, 25, 26, 27, 30, 31, 32, 34, 35, 36, 37, 38, 39, 40,
                        42, 43, 44, 45, 46, 48, 49, 50, 51, 53, 54, 55, 56, 57, 58, 59, 61, 62, 63, 65, 66, 67, 68, 69, 71, 72, 73, 74, 75, 77, 78, 79}(iindex)
                    phy_eqs(icode)
                Case 15 ' Batch Reaction Equations
                    ' Code 7 is skipped, so iindex 6 gives 8.
                    icode = New Integer() {1, 2, 3, 4, 5, 6, 8, 9, 10, 11, 12, 13, 14}(iindex)
                    reactorcstr(icode)
                Case 16 ' Dimensionless Number Equations
                    icode = iindex + 1
                    dimless_eqs(icode)
                Case 17 ' Manufacturing Equations
                    icode = iindex + 1
                    manufact_eqs(icode)
                Case 18 ' Vessels/Tanks/Pumps/Compressor, by elect_equs_solutions case; the Hydrostatics leaves, 27 on, by hydro_eqs
                    If iindex < 27 Then
                        icode = New Integer() {1, 2, 3, 4, 5, 6, 7, 10, 11, 9, 8, 12, 14, 30, 13, 15, 31, 16, 17, 18, 19, 22, 21, 20, 25, 26, 27}(iindex)
                        vessel_eqs(icode)
                    Else
                        ' Hydrostatics numbering restarts at 1: iindex 27 gives hydro_eqs(1).
                        icode = iindex - 26
                        hydro_eqs(icode)
                    End If
                Case 19 ' Maths General: the maths engines number their cases from 0, their setup codes from 1
                    icode = iindex + 1
                    fraction_eqs(icode)
                Case 20 ' Maths Derivatives
                    icode = iindex + 1
                    derivative_eqs(icode)
                Case 21 ' Maths Series
                    icode = iindex + 1
                    series_eqs(icode)
                Case 22 ' Maths Laplace-Trans
                    icode = iindex + 1
                    laplace_eqs(icode)
                Case 23 ' Maths Interest Calcs
                    icode = iindex + 1
                    interest_eqs(icode)
                Case 24 ' Maths proportional lengths
                    icode = iindex + 1
                    ratio_eqs(icode)
                Case 25 ' Maths Geometry
                    icode = iindex + 1
                    geometry_eqs(icode)
                Case 26 ' Maths Triangles
                    icode = iindex + 1
                    tri_eqs(icode)
                Case 27 ' Maths Statics
                    icode = iindex + 1
                    stat_eqs(icode)
                Case 28 ' Maths Areas/Volumes
                    icode = iindex + 1
                    areavol_eqs(icode)
                Case 29 ' Force/Structual Diagrams: the force, angle and distance boxes; maths_forces solves by the leaf's position
                    icode = iindex + 1
                    Frame2_truss.Visible = True
                    For i As Integer = 0 To 5
                        ' Controls is looked up by name within Frame2_truss, writing the captions
                        ' F 1 to F 6, A 1 to A 6 and x 1 to x 3.
                        Frame2_truss.Controls("_L7_" & i & "_").Text = "F " & (i + 1) & " ="
                        Frame2_truss.Controls("_Lab_an_" & i & "_").Text = "A " & (i + 1) & " ="
                        If i < 3 Then Frame2_truss.Controls("_dis_x_" & i & "_").Text = "x " & (i + 1) & " ="
                    Next
                    ' No solution reads x4 to x6; shown blank, they would stop maths_forces.
                    For Each c As Control In New Control() {txt_x4, txt_x5, txt_x6, _dis_x_3, _dis_x_4, _dis_x_5}
                        c.Visible = False
                    Next
                    displayinstructions(10)
                Case 30 ' Chemical Equations: each leaf is a worked calculator in its own frame of pan_heat
                    icode = iindex + 1
                    pan_heat.Visible = True
                    Dim frames() As GroupBox = {Frame1, Frame2, Frame3, Frame8, Frame9}
                    For Each fr As GroupBox In frames
                        ' Only the frame at the leaf's position stays visible. For example, iindex
                        ' 3 shows Frame8 and hides the other four.
                        fr.Visible = fr Is frames(iindex)
                    Next
                    ' Instruction pages follow the frames in order, from 11 for the first leaf.
                    displayinstructions(11 + iindex)
                    Select Case iindex
                        ' The reset handler is called directly, with Command1 as sender, to start
                        ' from cleared values.
                        Case 0 : Command1_Click_1(Command1, EventArgs.Empty) ' the heat balance starts from its reset
                        Case 1 : molgrid.AllowUserToAddRows = False ' the Totals row, at compn + 2, is the grid's last
                        Case 2 : setup_grid() ' the stream rows the case_ routines fill
                        Case 4 : mmswap.Visible = True ' calch's mass mode
                    End Select
                Case 31 To 36 ' situation problems, known by their text
                    ' The situation problems do their own setup. Exit Sub skips image_load and the
                    ' availability check below.
                    setup_heat_options(stext, sender)
                    Exit Sub
            End Select
            image_load(filename)
            ' Every category from 0 to 30 sets a positive code and 31 to 36 exit, so this message
            ' appears only for a category outside 0 to 36.
            If icode = 0 Then errordisplay("This function is not available for this program For further information visit https://vendor.example")
        ElseIf TypeOf sender Is Button Then
            ' A Button sender skips all setup and passes iindex straight to calc_values.
            calc_values(iindex)
        End If
    End Sub

    ' Solves the chosen equation for the box whose b_ans flag is set, from the numbers in the
    ' shown boxes (TextBox_equk into q(k-1)), and writes that box's row of results the way
    ' setup_heat_options does. The lists give each engine's solve code for the leaves in tree order.
    Public Sub calc_value()
        ' Stays 0 for categories whose boxes are all inputs. Those are shown in the three-result
        ' form further down.
        Dim icode As Integer = 0
        Dim str_msg As String = ""
        ' Position of the first set flag plus one. Only b_ans_3 set gives 2 + 1 = 3. With no flag
        ' set, IndexOf returns -1 and k is 0.
        Dim k As Integer = Array.IndexOf(New Boolean() {b_ans_1, b_ans_2, b_ans_3, b_ans_4, b_ans_5, b_ans_6, b_ans_7}, True) + 1
        ' A category chosen after a leaf leaves that leaf's boxes shown; nothing is solved for it.
        If treeView1.SelectedNode.Parent Is Nothing Then Exit Sub
        ' i_parent_node is the category stored by cal_forces_stuff, while the leaf's position is
        ' read again from the current tree selection.
        Select Case i_parent_node
            Case 0 To 10 ' design_equ cases, category by category in tree order
                ' Indexed first by category, then by leaf. For example, category 7, leaf 1 gives
                ' 391. Several leaves share a code, such as 368 and 404.
                icode = New Integer()() {New Integer() {378, 378, 378, 378}, New Integer() {368, 377, 368, 377, 375, 374, 373, 368, 372, 368, 371, 402, 370, 368, 368},
                    New Integer() {367, 366, 365, 364}, New Integer() {403, 404, 362, 361}, New Integer() {368, 377, 358, 356, 405, 406, 355, 354, 353, 352, 351, 404, 350, 404, 404},
                    New Integer() {399, 398, 397, 1000, 396, 401, 395}, New Integer() {394, 407, 408, 409, 410, 393, 400}, New Integer() {392, 391},
                    New Integer() {390, 389, 388, 408, 387, 386, 385, 384}, New Integer() {383, 382, 381, 1000}, New Integer() {380, 379}}(i_parent_node)(treeView1.SelectedNode.Index)
            Case 11
                ' Same distillation codes as the setup list, so setup and solving agree leaf by
                ' leaf.
                icode = New Integer() {180, 181, 179, 178, 177, 176, 175}(treeView1.SelectedNode.Index)
            Case 12
                icode = New Integer() {37, 38, 39, 40, 42, 41, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 36, 35, 34, 33, 32, 242, 243, 244, 245, 246, 247, 248, 249, 250,
                    251, 252, 253, 254, 255, 256, 257, 258, 259, 260, 261, 262, 263, 264, 265, 266, 267, 268, 269, 270, 271, 272, 273, 274}(treeView1.SelectedNode.Index)
            Case 13
                icode = New Integer() {76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 75, 74, 73, 72, 71, 70, 69,
                    68, 67, 66, 65, 64, 63, 62, 61, 60, 59, 58, 57, 56, 55, 54}(treeView1.SelectedNode.Index)
            Case 14
                icode = New Integer() {114, 115, 116, 117, 118, 119, 120, 121, 122, 123, 124, 125, 126, 127, 128, 129, 130, 131, 132, 133, 134, 135, 136, 137, 138, 139,
                    140, 141, 142, 143, 144, 145, 146, 147, 148, 149, 150, 151, 152, 153, 154, 155, 156, 157, 158, 113, 112, 111, 110, 109, 108, 107, 106, 105, 104,
                    275, 276, 277, 278, 279, 280, 281, 282, 283, 284, 285, 286, 287}(treeView1.SelectedNode.Index)
            Case 15
                ' The reaction solve codes are consecutive: leaf 6 gives 166.
                icode = 160 + treeView1.SelectedNode.Index
            Case 16, 17, 20 To 23, 25 ' one engine case a leaf, the leaf's position + 1
                icode = treeView1.SelectedNode.Index + 1
            Case 18 ' by elect_equs_solutions case; the Hydrostatics leaves, 27 on, by hydro_ans case
                ' Same two-part mapping as in setup_equations: vessel codes below position 27, and
                ' hydro_ans cases counted from 1 after that.
                If treeView1.SelectedNode.Index < 27 Then icode = New Integer() {1, 2, 3, 4, 5, 6, 7, 10, 11, 9, 8, 12, 14, 30, 13, 15, 31, 16, 17, 18, 19, 22, 21, 20, 25, 26, 27}(treeView1.SelectedNode.Index) Else icode = treeView1.SelectedNode.Index - 26
            Case 19, 24 ' one more than the maths engine's case, as in setup_equations
                icode = treeView1.SelectedNode.Index + 1
            Case 26 ' the cosine rule solves each box; the two areas have only inputs, as have Statics and Areas/Volumes
                ' Only the first triangle leaf gets a code. The other two keep 0 and take the
                ' three-result path.
                If treeView1.SelectedNode.Index = 0 Then icode = 1
            Case 27, 28
            Case 29 ' force diagrams, solved below
            Case 31 To 36 ' situation problems, solved by setup_heat_options below
            ' Category 30 and anything unlisted end here, and nothing is solved.
            Case Else
                Exit Sub
        End Select
        ' From here any run-time error, including CDbl on text that is not a number, jumps to
        ' calc_err.
        On Error GoTo calc_err
        With frmsolutions.DefInstance
            ' Row k of the solutions form shows the solved box's caption in rows and its value in
            ' values.
            Dim rows() As Label = {.lab_ans_1, .lab_ans_2, .lab_ans_3, .lab_ans_4, .lab_ans_5, .lab_ans_6, .lab_ans_7}
            Dim values() As Label = {.lab_ans_prs_7, .lab_ans_prs_8, .lab_ans_prs_9, .lab_ans_prs_10, .lab_ans_prs_11, .lab_ans_prs_12, .lab_ans_prs_13}
            If icode > 0 Then
                ' A coded equation with no box flagged as the unknown ends here, before anything
                ' is written.
                If k = 0 Then Exit Sub
                ' The caption goes first, so that a box that is not a number shows the error here.
                rows(k - 1).Text = New Label() {Lab_equs1, Lab_equs2, Lab_equs3, Lab_equs4, Lab_equs5, Lab_equs6, Lab_equs7}(k - 1).Text
                .lab_solution.Text = treeView1.SelectedNode.Text
            End If
            ' Hidden boxes are skipped, so their q values keep whatever they held before.
            If TextBox_equ1.Visible Then q0 = CDbl(TextBox_equ1.Text)
            If TextBox_equ2.Visible Then q1 = CDbl(TextBox_equ2.Text)
            If TextBox_equ3.Visible Then q2 = CDbl(TextBox_equ3.Text)
            If TextBox_equ4.Visible Then q3 = CDbl(TextBox_equ4.Text)
            If TextBox_equ5.Visible Then q4 = CDbl(TextBox_equ5.Text)
            If TextBox_equ6.Visible Then q5 = CDbl(TextBox_equ6.Text)
            If TextBox_equ7.Visible Then q6 = CDbl(TextBox_equ7.Text)
            If TextBox_equ8.Visible Then q7 = CDbl(TextBox_equ8.Text)
            If TextBox_equ9.Visible Then q8 = CDbl(TextBox_equ9.Text)
            If TextBox_equ10.Visible Then q9 = CDbl(TextBox_equ10.Text)
            Select Case i_parent_node
                Case 0 To 10
                    design_equ(icode, str_msg)
                Case 11
                    distans(str_msg, icode, q0, q1, q2, q3, q4, q5, q6)
                Case 12
                    elect_equs_solutions(str_msg, icode, q0, q1, q2, q3, q4, q5)
                Case 13
                    heat_equs_solutions(str_msg, icode, q0, q1, q2, q3, q4)
                Case 14
                    phyans(str_msg, icode, q0, q1, q2, q3, q4, q5)
                Case 15
                    reactans(str_msg, icode, q0, q1, q2, q3, q4)
                Case 16
                    dimless_ans(str_msg, icode)
                Case 17
                    manufact_ans(str_msg, icode)
                Case 18
                    If treeView1.SelectedNode.Index < 27 Then elect_equs_solutions(str_msg, icode, q0, q1, q2, q3, q4, q5) Else hydro_ans(str_msg, icode)
                Case 19
                    ' The fractions engine numbers its cases from 0, so the code is lowered by one
                    ' again.
                    maths_fractions(icode - 1)
                Case 20 ' dy/dx, in row 1
                    maths_derivatives(icode)
                Case 21
                    maths_series(str_msg, icode)
                Case 22 ' f(t), in row 1
                    maths_laplace(icode)
                Case 23
                    maths_interest(str_msg, icode)
                Case 24
                    maths_ratios(icode - 1)
                Case 25
                    maths_geometry(str_msg, icode)
                Case 26
                    ' Maps leaf 0, 1 and 2 to the triangle cases 0, 2 and 3.
                    maths_tri(str_msg, New Integer() {0, 2, 3}(treeView1.SelectedNode.Index))
                Case 27
                    maths_stat(treeView1.SelectedNode.Index)
                Case 28
                    maths_areavol(str_msg, treeView1.SelectedNode.Index)
                Case 29 ' each pass of calc_forces flags one box (b_f1 first); a box solved takes the next free row
                    ' A pass flagged on the first force box starts the results afresh.
                    If b_f1 Then cleardisplayres()
                    strans1 = ""
                    maths_forces(treeView1.SelectedNode.Index)
                    ' A row whose caption has at most one character counts as free. If none is
                    ' free, k is 0.
                    k = Array.FindIndex(rows, Function(r) r.Text.Length <= 1) + 1
                    ' Stops when there is no result, no free row, or the same caption is already
                    ' shown, so a repeated answer is not added twice.
                    If strans1 = "" OrElse k = 0 OrElse Array.Exists(rows, Function(r) r.Text = strans1) Then Exit Sub
                    rows(k - 1).Text = strans1
                    values(k - 1).Text = Format(sum1, strunit_set)
                    .lab_solution.Text = treeView1.SelectedNode.Text
                    anssol_true(k)
                    displayres("")
                    Exit Sub
                Case Else
                    ' Reached only for categories 31 to 36, since every other unlisted category
                    ' already left at the first Select.
                    setup_heat_options(treeView1.SelectedNode.Text, tcal)
                    Exit Sub
            End Select
            If icode > 0 Then
                ' A message from the engine (no solution for this box) shows in place of the number.
                values(k - 1).Text = If(str_msg = "", Format(sum1, strunit_set), str_msg)
            Else
                ' Every box is an input: up to three results show under their captions, strans1 to
                ' strans3 (Areas/Volumes gives strsum1 to strsum3, the others sum1 and sum2).
                If i_parent_node <> 28 Then strsum1 = sum1 : strsum2 = sum2
                .lab_solution.Text = treeView1.SelectedNode.Text
                ' For Statics, Areas/Volumes and the two triangle-area leaves, the first three
                ' rows are filled in order.
                For k = 1 To 3
                    rows(k - 1).Text = New String() {strans1, strans2, strans3}(k - 1)
                    values(k - 1).Text = Format(New Double() {strsum1, strsum2, strsum3}(k - 1), strunit_set)
                Next
                ' The engine's message replaces the first caption and blanks its value.
                If str_msg <> "" Then .lab_ans_1.Text = str_msg : .lab_ans_prs_7.Text = ""
                ' The loop leaves k at 4; it is reset to 3, the last row written, before
                ' anssol_true and displayres.
                k = 3
            End If
        End With
        anssol_true(k)
        displayres("")
        Exit Sub
calc_err:
        ' Every error after On Error, from reading the boxes or from the engines, is reported
        ' through error_pro(0).
        error_pro(0)
    End Sub
End Class
