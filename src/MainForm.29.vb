' Event handlers of the main form, grouped in regions. Many labels pass 1, a fixed code string and
' themselves to getperiodic_data on both a click and a hover, and Return or Escape on tabmain
' disarms the drawing tools of the tabchemdesigner or tabprosim tab. Three buttons hand Sin(, Cos(
' or Tan( to AddExpM, and a group of menu items opens web pages chosen by the clicked item's name.
' The unit tables are kept through two combo boxes and three buttons: selections call
' cmdpopulateadd or cmdpopulatesel according to strmenu_select, while the add, hide and update
' actions run commands over the shared conn, command, reader and sqlStr fields and then reload the
' lists. The cmbloading flag keeps the selection handlers idle while code rebinds the unit list.
Partial Public Class MainForm
    Inherits Form

#Region "TAB SELECTED"

    ''' <summary>
    ''' Handling both MouseClick and MouseHover makes a click give the same lookup as a hover. Each
    ''' label in these regions follows this pattern with its own literal code.
    ''' </summary>
    Private Sub unh_MouseHover(sender As Object, e As EventArgs) Handles unh.MouseClick, unh.MouseHover
        getperiodic_data(1, "sg", sender)
    End Sub

    Private Sub unn_MouseHover(sender As Object, e As EventArgs) Handles unn.MouseClick, unn.MouseHover
        getperiodic_data(1, "rg", sender)
    End Sub

    Private Sub uno_MouseHover(sender As Object, e As EventArgs) Handles uno.MouseClick, uno.MouseHover
        getperiodic_data(1, "hs", sender)
    End Sub

    Private Sub uns_MouseHover(sender As Object, e As EventArgs) Handles uns.MouseClick, uns.MouseHover
        getperiodic_data(1, "bh", sender)
    End Sub

    Private Sub uub_MouseHover(sender As Object, e As EventArgs) Handles uub.MouseClick, uub.MouseHover
        getperiodic_data(1, "cn", sender)
    End Sub

    Private Sub uun_MouseHover(sender As Object, e As EventArgs) Handles uun.MouseClick, uun.MouseHover
        getperiodic_data(1, "ds", sender)
    End Sub
    Private Sub unp_MouseHover(sender As Object, e As EventArgs) Handles unp.MouseClick, unp.MouseHover
        getperiodic_data(1, "db", sender)
    End Sub
    Private Sub unq_MouseHover(sender As Object, e As EventArgs) Handles unq.MouseClick, unq.MouseHover
        getperiodic_data(1, "rf", sender)
    End Sub

    ''' <summary>
    ''' The code string is tied to a label only by the literal here, not by the control's name (unh
    ''' sends "sg"), so renaming a control leaves its lookup unchanged.
    ''' </summary>
    Private Sub v_MouseHover(sender As Object, e As EventArgs) Handles v.MouseClick, v.MouseHover
        getperiodic_data(1, "v", sender)
    End Sub

    Private Sub lbw_MouseHover(sender As Object, e As EventArgs) Handles lbw.MouseClick, lbw.MouseHover
        getperiodic_data(1, "w", sender)
    End Sub

    Private Sub xe_MouseHover(sender As Object, e As EventArgs) Handles xe.MouseClick, xe.MouseHover
        getperiodic_data(1, "xe", sender)
    End Sub

    Private Sub y_MouseHover(sender As Object, e As EventArgs) Handles y.MouseClick, y.MouseHover
        getperiodic_data(1, "y", sender)
    End Sub

    Private Sub yb_MouseHover(sender As Object, e As EventArgs) Handles yb.MouseClick, yb.MouseHover
        getperiodic_data(1, "yb", sender)
    End Sub
    Private Sub zn_MouseHover(sender As Object, e As EventArgs) Handles zn.MouseClick, zn.MouseHover
        getperiodic_data(1, "zn", sender)
    End Sub
    Private Sub zr_MouseHover(sender As Object, e As EventArgs) Handles zr.MouseClick, zr.MouseHover
        getperiodic_data(1, "zr", sender)
    End Sub

    ''' <summary>
    ''' Only Return (character 13) and Escape (character 27) do anything; every other key passes
    ''' through. The two keys act the same way.
    ''' </summary>
    Private Sub tabmain_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tabmain.KeyPress
        Try
            If (e.KeyChar = Convert.ToChar(Keys.Return)) Or e.KeyChar = Convert.ToChar(Keys.Escape) Then

                Dim e1 As PaintEventArgs

                ' Only tabchemdesigner and tabprosim react; on any other selected tab the key is
                ' ignored.
                Select Case tabmain.SelectedTab.Name.ToString
                    Case "tabchemdesigner"
                        ' The first-point counter goes back to 0 and all three shape flags are
                        ' cleared, so no line, circle or square stays armed for the next mouse
                        ' click.
                        profirstpointchem = 0
                        Cursor = Cursors.Arrow
                        proddlinechem = False
                        proddcirclechem = False
                        proddsquarechem = False
                        Call drawgrapics("tabchemdesigner")
                        ' CreateGraphics draws straight onto the control, so this white fill is
                        ' not kept and is gone at the next repaint of the tab.
                        tabchemdesigner.CreateGraphics.Clear(Color.White)
                        arrchemdesselectgraphics.Clear()
                    Case "tabprosim"
                        ' The tabprosim branch empties its selection list first, then disarms the
                        ' tools, whites out the drawing panel and has drawlines paint again.
                        arrselectgraphics.Clear()
                        profirstpoint = 0
                        Cursor = Cursors.Arrow
                        proddline = False
                        proddcircle = False
                        proddsquare = False
                        Splitprosim.Panel2.CreateGraphics.Clear(Color.White)
                        Call drawlines(sender, e1)
                End Select

            End If

        Catch ex As Exception
            ' The handler's name goes with the message so programissue can show where the failure
            ' happened.
            programissue(ex.Message.ToString, "tabmain_keypress")

        End Try

    End Sub


#End Region
#Region "PERIODIC"

    Private Sub lbuut_MouseHover(sender As Object, e As EventArgs) Handles lbuut.MouseClick, lbuut.MouseHover
        getperiodic_data(1, "uut", sender)
    End Sub

    Private Sub lbfl_MouseHover(sender As Object, e As EventArgs) Handles lbfl.MouseClick, lbfl.MouseHover
        getperiodic_data(1, "fl", sender)
    End Sub

    Private Sub lbuup_MouseHover(sender As Object, e As EventArgs) Handles lbuup.MouseClick, lbuup.MouseHover
        getperiodic_data(1, "uup", sender)
    End Sub

    Private Sub lblv_MouseHover(sender As Object, e As EventArgs) Handles lblv.MouseClick, lblv.MouseHover
        getperiodic_data(1, "lv", sender)
    End Sub

    Private Sub lbuus_MouseHover(sender As Object, e As EventArgs) Handles lbuus.MouseClick, lbuus.MouseHover
        getperiodic_data(1, "uus", sender)
    End Sub

    Private Sub lbuuo_MouseHover(sender As Object, e As EventArgs) Handles lbuuo.MouseClick, lbuuo.MouseHover
        getperiodic_data(1, "uuo", sender)
    End Sub


#End Region
#Region "SCIENTIFIC CALC"

    ''' <summary>
    ''' The text sent ends in an open bracket; the argument and the closing bracket have to be
    ''' entered afterwards.
    ''' </summary>
    Private Sub btnsinx_Click(sender As Object, e As EventArgs) Handles btnsinx.Click
        AddExpM("Sin(")
    End Sub
    Private Sub btncosx_Click(sender As Object, e As EventArgs) Handles btncosx.Click
        AddExpM("Cos(")
    End Sub

    Private Sub btntanx_Click(sender As Object, e As EventArgs) Handles btntanx.Click
        AddExpM("Tan(")
    End Sub
    ''' <summary>
    ''' Each click flips the visibility of inv, so two clicks bring it back to how it was.
    ''' </summary>
    Private Sub btninv_Click(sender As Object, e As EventArgs) Handles btninv.Click
        If inv.Visible = True Then
            inv.Visible = False
        Else
            inv.Visible = True
        End If
    End Sub
#End Region
#Region "UNITS CONVERSION"

    ''' <summary>
    ''' Although it sits in this region, it uses the same click-or-hover lookup as the periodic
    ''' labels.
    ''' </summary>
    Private Sub ce_Click(sender As Object, e As EventArgs) Handles ce.MouseHover, ce.MouseClick
        getperiodic_data(1, "ce", sender)
    End Sub

    Private Sub be_Click(sender As Object, e As EventArgs) Handles be.MouseHover, be.MouseClick
        getperiodic_data(1, "be", sender)
    End Sub

    ''' <summary>
    ''' One handler serves fifteen menu items. The page is chosen from the sender's Name, read
    ''' through late binding, and each Case opens it through launch_web.
    ''' </summary>
    Private Sub ToolStripMenuItem43_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem43.Click, ToolStripMenuItem44.Click, ToolStripMenuItem45.Click, ToolStripMenuItem48.Click, ToolStripMenuItem46.Click, ToolStripMenuItem47.Click, ToolStripMenuItem49.Click, ToolStripMenuItem50.Click, ToolStripMenuItem51.Click, ToolStripMenuItem52.Click, ToolStripMenuItem53.Click, ToolStripMenuItem54.Click, ToolStripMenuItem55.Click, ToolStripMenuItem56.Click, ToolStripMenuItem57.Click
        Try
            Select Case sender.name.ToString()
                ' Each Case accepts two names, so the same page opens whether the handler is
                ' reached for the numbered item or for the named item routed through
                ' ChemMathsDroidToolStripMenuItem_Click.
                Case "ToolStripMenuItem43", "ChemMathsDroidToolStripMenuItem"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.chemmathsdroid.chemmathsdroidpro")
                Case "ToolStripMenuItem44", "UnitsConvertToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.www.unitsconvertpro")
                Case "ToolStripMenuItem45", "EngineerToolsToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.www.engineeringchemicalpro")
                Case "ToolStripMenuItem46", "HealthMaintainToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.healthmaintain.healthmaintainpro")
                Case "ToolStripMenuItem47", "NutritionHealthToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.www.nutritionhealthpro")
                Case "ToolStripMenuItem48", "LottoRandomNumberToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.lottonumbers.lottonumberspro")
                Case "ToolStripMenuItem49", "ChemDataToolStripMenuItem1"
                    launch_web("https://play.google.com/store/apps/details?id=com.evrerel.www.periodictableandchemicaldatapro")
                Case "ToolStripMenuItem51", "ChemMathsDroidToolStripMenuItem1"
                    launch_web("http://www.amazon.com/ChemMathsDroid-Engineering/dp/B01BLY2196/ref=sr_1_5?s=mobile-apps&ie=UTF8&qid=1456037474&sr=1-5")
                Case "ToolStripMenuItem52", "UnitsConvertToolStripMenuItem"
                    launch_web("http://www.amazon.com/Units-Convert-Engineering-and-General/dp/B01BM3X53W/ref=sr_1_12?s=mobile-apps&ie=UTF8&qid=1456037474&sr=1-12")
                Case "ToolStripMenuItem53", "EngineerToolsToolStripMenuItem"
                    launch_web("http://www.amazon.com/Engineering-General/dp/B01BTBXG40/ref=sr_1_7?s=mobile-apps&ie=UTF8&qid=1456037567&sr=1-7")
                Case "ToolStripMenuItem54", "LottoRandomNumberToolStripMenuItem"
                    launch_web("http://www.amazon.com/Lotto-and-Random-Numbers-Generator/dp/B01BM5P2OK/ref=sr_1_9?s=mobile-apps&ie=UTF8&qid=1456037605&sr=1-9")
                Case "ToolStripMenuItem55", "HealthMaintainToolStripMenuItem"
                    launch_web("http://www.amazon.com/Health-Maintenance-record-keeping-events/dp/B01BWJM2QW/ref=sr_1_8?s=mobile-apps&ie=UTF8&qid=1456037632&sr=1-8")
                Case "ToolStripMenuItem56", "NutritionHealthToolStripMenuItem"
                    launch_web("http://www.amazon.com/Nutrition-Health-Data-Daily-Recording/dp/B01BOATXH0/ref=sr_1_10?s=mobile-apps&ie=UTF8&qid=1456037663&sr=1-10")
                Case "ToolStripMenuItem57", "ChemDataToolStripMenuItem"
                    launch_web("http://www.amazon.com/Chemical-Engineering-General-Chemistry-Data/dp/B01BM3DR0S/ref=sr_1_6?s=mobile-apps&ie=UTF8&qid=1456037694&sr=1-6")
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This method has no Handles clause. It forwards sender and e unchanged, so the shared handler
    ''' chooses the page from the sender's Name.
    ''' </summary>
    Private Sub ChemMathsDroidToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ToolStripMenuItem43_Click(sender, e)
    End Sub

#End Region

#Region "LOAD APP"

    ''' <summary>
    ''' Nothing happens while cmbloading is True, so a rebinding of the lists does not rerun the
    ''' population. The mode is compared upper-cased, which makes "addunit" and "ADDUNIT" alike.
    ''' Modes other than CONVERT and ADDUNIT leave the lists as they are.
    ''' </summary>
    Private Sub cmd_unitsgroupadd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmd_unitsgroupadd.SelectedIndexChanged
        Dim bytcount As Byte = 1
        Dim strcdbboxsel = ""
        If cmbloading = False Then
            ' The key is matched upper-cased as CMBUNITGROUP inside cmdpopulateadd, which chooses
            ' the group branch.
            strcdbboxsel = "cmbunitgroup"
            Select Case strmenu_select.ToUpper
                Case "CONVERT"
                    ' bolconvertfill is True only during the ADDUNIT fill below; a CONVERT-mode
                    ' pass reached while it is set skips cmdpopulatesel.
                    If bolconvertfill = False Then
                        cmdpopulatesel(strcdbboxsel)
                    End If
                Case "ADDUNIT"
                    bolconvertfill = True
                    cmdpopulateadd(strcdbboxsel)
                    bolconvertfill = False

            End Select

            ' icount is set back to 1 only when the selection was handled, not during loading.
            icount = 1
        End If
    End Sub

    ''' <summary>
    ''' Has two modes picked by the upper-cased key. The group mode resolves intgroupnum from the
    ''' group box, binds that group's visible units to the unit box, selects the first one and shows
    ''' its intconvert. The unit mode keeps the unit as chosen and shows its intconvert within the
    ''' current group. An unknown key does nothing, yet the Finally still closes the connection.
    ''' </summary>
    Public Sub cmdpopulateadd(strcmdbox As String)
        Try
            Call chk_connection(conStr)
            Dim strcmdbboxsel = cmd_unitsgroupadd.Text
            Call set_intergroupnum(strcmdbboxsel)
            Select Case strcmdbox.ToUpper
                Case "CMBUNITGROUP"
                    ' intgroupnum is written into the query text as a number; only the unit name
                    ' further down goes through a parameter.
                    sqlStr = "SELECT * FROM tbl_unitnames where intgroup = " & intgroupnum & " and intdisplay <> 0"
                    Call invisiable_control(7)
                    da1 = Createdataconn(sqlStr)
                    Dim ds1 = New DataSet()
                    Dim dv1 As DataView
                    Dim intcols As Integer, row1 As DataRowView
                    ds1.Clear()
                    da1.Fill(ds1, "tbl_unitnames")
                    dv1 = ds1.Tables("tbl_unitnames").DefaultView
                    ' cmbloading is True while DataSource and DisplayMember are set, so the
                    ' selection events raised by the binding are ignored by both combo handlers.
                    cmbloading = True
                    cmb_unitslist1.DataSource = dv1
                    cmb_unitslist1.DisplayMember = "fld_txtunitname1"
                    cmbloading = False
                    ' Only the first row counts. The inner loop assigns the same column-5 text
                    ' once per column, and Exit For then leaves after that row. With 4 columns the
                    ' same text is set 4 times. With an empty view the body never runs, and the
                    ' unit box keeps whatever the binding left.
                    For Each row1 In dv1
                        For intcols = 0 To dv1.Table.Columns.Count - 1
                            cmb_unitslist1.Text = row1(5).ToString
                        Next
                        Exit For
                    Next
                    Dim strvalue = cmb_unitslist1.Text
                    ' This lookup matches on the unit name alone, in every group and whether
                    ' hidden or not. When several rows match, each one overwrites the value box
                    ' and the last row read decides.
                    sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = ?"
                    Call chk_connection(conStr)
                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", strvalue)
                    reader = command.ExecuteReader
                    While reader.Read
                        ' A NULL intconvert is skipped, so the value box keeps its previous text
                        ' rather than being blanked.
                        If (reader.IsDBNull(0)) Then
                        Else
                            txt_unitvalue.Text = reader.Item(0)
                        End If
                    End While
                    reader.Close()


                Case "CMBUNITLIST"
                    ' Unlike the group branch, this lookup is limited to the current group and to
                    ' visible rows. It uses intgroupnum as resolved by set_intergroupnum at the
                    ' top of this call.
                    Dim strvalue = cmb_unitslist1.Text
                    Call invisiable_control(7)
                    ' Mode 7 blanks the unit box too; the chosen unit is put back, with cmbloading
                    ' held so that this does not start another reload.
                    cmbloading = True
                    cmb_unitslist1.Text = strvalue
                    cmbloading = False
                    sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = ? AND intgroup = " & intgroupnum & " and intdisplay <> 0"
                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", strvalue)
                    reader = command.ExecuteReader
                    While reader.Read
                        If (reader.IsDBNull(0)) Then
                        Else
                            txt_unitvalue.Text = reader.Item(0)
                        End If
                    End While
                    reader.Close()

            End Select
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@unitsvendor.example visit https://unitsvendor.example/support.aspx  Error details : " + (ex.Message))
        Finally
            ' Runs on every path, success or error, so sqlStr is left empty and the connection
            ' closed for whatever code runs next.
            sqlStr = ""
            Call close_connection()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a unit group. An empty group box ends the handler without a message. A name already
    ''' present among the visible groups only gives a notice; otherwise the group is inserted under
    ''' the next free number and both lists are reloaded.
    ''' </summary>
    Private Sub btnrefresh_unitg_Click(sender As Object, e As EventArgs) Handles btnrefresh_unitg.Click
        Dim bolshownew As Boolean, intgroup As Integer

        ' With no As clause this is a Boolean True. It is used both for comparison and as the
        ' display flag of the new row.
        Dim intshowerror = True
        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = "" Then
        Else
            Try
                Call chk_connection(conStr)
                Dim intbox As Integer = 0
                bolshownew = False
                intgroup = 0
                unitgrouptxt = ""
                unitconverttxt = ""
                unitgrouptxt = cmd_unitsgroupadd.Text.ToUpper
                unitconverttxt = cmb_unitslist1.Text.ToUpper
                ' Only visible groups count as existing. A name hidden by btndelete can therefore
                ' be added again, as a new row with a new number beside the hidden one.
                sqlStr = "Select intgroup FROM tbl_unitgroups where fld_groupname = ? AND intdisplay <> " & 0
                command = CreateCommand(sqlStr)
                command.Parameters.AddWithValue("?", cmd_unitsgroupadd.Text)
                reader = command.ExecuteReader
                Select Case reader.HasRows
                    Case False
                        bolshownew = True
                    Case True
                        bolshownew = False
                        While reader.Read
                            intgroup = reader.Item(0)
                        End While
                End Select
                reader.Close()
                If bolshownew = False Then
                    errordisplay("Unit Group already exists, no changes have occured.")
                    ' Exit Try skips the insert but still runs the Finally, so the connection is
                    ' closed.
                    Exit Try
                ElseIf bolshownew = intshowerror Then
                    sqlStr = "Select max(intgroup) FROM tbl_unitgroups"
                    command = CreateCommand(sqlStr)
                    Dim i = 0
                    reader = command.ExecuteReader
                    While reader.Read
                        ' The maximum covers hidden groups too, so a hidden group's number is not
                        ' given out again. On an empty table MAX is NULL and the new number is 0 +
                        ' 1 = 1; when the highest is 7, the new group gets 8.
                        intgroup = If(reader.IsDBNull(0), 0, reader.Item(0)) + 1
                    End While
                    reader.Close()
                    ' The & concatenation writes the Boolean into the statement as the text True;
                    ' the number and the name go in as parameters, in the order of the columns.
                    sqlStr = "insert into tbl_unitgroups(intgroup, fld_groupname,intdisplay) values(?, ?," & intshowerror & ")"
                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", intgroup)
                    command.Parameters.AddWithValue("?", cmd_unitsgroupadd.Text)
                    numrow = command.ExecuteNonQuery()
                    conn.Close()

                    ' The upper-cased group and unit texts saved before the insert are passed on
                    ' with the new number so that both lists can be set again after the reload.
                    Call cmdpopulate("addunit")
                    Call maintain_display("CMBUNITGROUP", unitgrouptxt, unitconverttxt, intgroup)
                    Call maintain_displayunitnames("CMBUNITLIST", unitgrouptxt, unitconverttxt, intgroup)
                Else
                End If
            Catch ex As Exception
                errordisplay("An error has ocured while updaing the database. Contact support@unitsvendor.example visit https://unitsvendor.example/support.aspx  Error details : " + (ex.Message))
            Finally
                sqlStr = ""
                conn.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Hiding a group is a soft delete: intdisplay becomes 0 on every group row with this name,
    ''' while the rows and their units in tbl_unitnames stay. Answering No, or leaving the group box
    ''' empty, changes nothing.
    ''' </summary>
    Private Sub btndelete_Click(sender As Object, e As EventArgs) Handles btndelete.Click

        'delete the values from the table will delete from the unit group view.
        'Only appiled to unitgroup.
        Try
            ' The connection is opened before the empty-text check, so even the early exit goes
            ' through the Finally that closes it.
            Call chk_connection(conStr)
            Dim intbox As Integer = 0
            If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = "" Then
                Exit Try
            Else
                Dim msgboxresult As MsgBoxResult = MsgBox("Are you sure you want to delete the item?", MsgBoxStyle.YesNo)
                Select Case msgboxresult
                    Case MsgBoxResult.Yes
                        ' The 0 sits inside quotes, so the statement carries '0' as a text
                        ' literal. Each query here that tests intdisplay <> 0 skips the row from
                        ' then on.
                        sqlStr = "update tbl_unitgroups set intdisplay = '" & 0 & "' where fld_groupname = ?"
                        command = CreateCommand(sqlStr)
                        command.Parameters.AddWithValue("?", cmd_unitsgroupadd.Text)
                        numrow = command.ExecuteNonQuery()
                        conn.Close()
                        Lab_add_unit.Text = "Unit Deleted!"
                        ' In ADDUNIT mode the lists come back through cmdpopulate; any other mode
                        ' reloads through cmdpopulatedelete(-1).
                        If strmenu_select.ToUpper = "ADDUNIT" Then
                            cmdpopulate("ADDUNIT")
                        Else
                            Call cmdpopulatedelete(-1)
                        End If
                    Case MsgBoxResult.No
                End Select
            End If
        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@unitsvendor.example visit https://unitsvendor.example/support.aspx  Error details : " + (ex.Message))
        Finally
            sqlStr = ""
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same mode dispatch as the group handler but needs a group first. With an empty
    ''' group box it shows a message, resets icount and stops before any reload.
    ''' </summary>
    Private Sub cmb_unitslist1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_unitslist1.SelectedIndexChanged
        Dim bytcount As Byte = 1
        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = "" Then
            errordisplay("Please select a valid Unit Group before continuing.")
            icount = 1
            Exit Sub
        Else
            If cmbloading = False Then
                ' strcdbboxsel is not declared in this method, unlike in the group handler, so the
                ' key is stored outside it before it is passed on.
                strcdbboxsel = "cmbunitlist"

                Select Case strmenu_select.ToUpper
                    Case "CONVERT"
                        If bolconvertfill = False Then
                            cmdpopulatesel(strcdbboxsel)
                        End If
                    Case "ADDUNIT"
                        bolconvertfill = True
                        cmdpopulateadd(strcdbboxsel)
                        bolconvertfill = False

                End Select

                icount = 1
            End If
        End If


    End Sub


    ''' <summary>
    ''' Adds a unit or changes its value. The checks run in order: an empty group box ends silently,
    ''' then an empty unit name and then an empty value each give their own message. Otherwise it
    ''' finds the group number, checks whether the unit is already in that group, then updates or
    ''' inserts, and finally reloads both lists.
    ''' </summary>
    Private Sub btnrefresh_unitc_Click(sender As Object, e As EventArgs) Handles btnrefresh_unitc.Click
        Dim bolnewunitexists As Boolean, intgroupnexist As Integer
        Dim intshowerror As Boolean = True
        If IsNothing(cmd_unitsgroupadd.Text.ToUpper) Or cmd_unitsgroupadd.Text.ToUpper = "" Then
        ElseIf IsNothing(cmb_unitslist1.Text.ToUpper) Or cmb_unitslist1.Text.ToUpper = "" Then
            errordisplay("Please enter a valid Unit name. No unit name has been added due to invalid entry.")
        ElseIf IsNothing(txt_unitvalue.Text.ToUpper) Or txt_unitvalue.Text.ToUpper = "" Then
            errordisplay("Please enter a valid unit conversion value. No unit conversion value has been added due to invalid entry.")
        Else
            Try
                'add a unit name or change the coversion value.
                'read the tables and umpdate then add according to whats selected.
                Call chk_connection(conStr)
                Dim intbox As Integer = 0
                bolnewunitexists = False
                intgroupnexist = 0
                unitgrouptxt = cmd_unitsgroupadd.Text.ToUpper
                unitconverttxt = cmb_unitslist1.Text.ToUpper
                ' Group lookup counts only visible groups (intdisplay <> 0). If
                ' no group matches, intgroupnexist stays 0 and the unit is stored under group 0.
                sqlStr = "Select intgroup FROM tbl_unitgroups where fld_groupname = ? AND intdisplay <> " & 0
                command = CreateCommand(sqlStr)
                command.Parameters.AddWithValue("?", cmd_unitsgroupadd.Text)
                reader = command.ExecuteReader
                Select Case reader.HasRows
                    Case False
                    ' intshowerror is True here, so this Case is the branch for a group that was
                    ' found.
                    Case intshowerror
                        While reader.Read
                            intgroupnexist = reader.Item(0)
                        End While
                End Select
                reader.Close()
                ' A unit counts as existing if its name appears in the selected group, hidden or
                ' not. An existing unit is given the new value instead of being added a second
                ' time; a unit of another group is left alone.
                sqlStr = "Select intgroup FROM tbl_unitnames where fld_txtunitname1 = ? and intgroup = ?"
                command = CreateCommand(sqlStr)
                command.Parameters.AddWithValue("?", cmb_unitslist1.Text)
                command.Parameters.AddWithValue("?", intgroupnexist)
                reader = command.ExecuteReader
                ' bolnewunitexists is True when no matching row exists, that is when the unit is
                ' new and has to be inserted.
                Select Case reader.HasRows
                    Case False
                        bolnewunitexists = True
                    Case intshowerror
                        bolnewunitexists = False
                End Select
                reader.Close()

                If bolnewunitexists = False Then
                    ' intgroup is set to the same number it is matched on, so only intconvert
                    ' really changes.
                    sqlStr = "update tbl_unitnames set intgroup = ?, intconvert = ? where fld_txtunitname1 = ? and intgroup = ?"
                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", intgroupnexist)
                    command.Parameters.AddWithValue("?", txt_unitvalue.Text)
                    command.Parameters.AddWithValue("?", cmb_unitslist1.Text.ToUpper)
                    command.Parameters.AddWithValue("?", intgroupnexist)
                    numrow = command.ExecuteNonQuery()
                ElseIf bolnewunitexists = intshowerror Then
                    ' The -1 written into the text makes the new unit visible to every intdisplay
                    ' <> 0 filter. The value goes in as the typed text, and turning it into the
                    ' column type is left to the database provider.
                    sqlStr = "insert into tbl_unitnames(intgroup, fld_txtunitname1,intconvert,intdisplay) values(?, ?, ?," & -1 & ")"
                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", intgroupnexist)
                    command.Parameters.AddWithValue("?", cmb_unitslist1.Text)
                    command.Parameters.AddWithValue("?", txt_unitvalue.Text)
                    numrow = command.ExecuteNonQuery()
                End If
                conn.Close()
                ' After the reload, maintain_display is called for both boxes, whereas the
                ' group-add path uses maintain_displayunitnames for the unit list.
                Call cmdpopulate("addunit")
                Call maintain_display("CMBUNITGROUP", unitgrouptxt, unitconverttxt, intgroupnexist)
                Call maintain_display("CMBUNITLIST", unitgrouptxt, unitconverttxt, intgroupnexist)
            Catch ex As Exception
                errordisplay("An error has ocured while updaing the database. Contact support@unitsvendor.example visit https://unitsvendor.example/support.aspx  Error details : " + (ex.Message))
            Finally
                sqlStr = ""
                conn.Close()
            End Try
        End If
    End Sub

#End Region

End Class
