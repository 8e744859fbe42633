' Copies the unit database to and from a backup folder, filters numeric key entry, and fills the
' unit-conversion and nutrition controls from two OLE DB databases. On the unit side,
' cmdpopulatesel fills the unit list for the chosen group, sets the conversion label and then
' calls calcresult. txtconvert_TextChanged calls calcresult again whenever the typed text parses
' as a number. On the nutrition side, data moves from cmdpopulategroups (group combo and item
' list) through pop_items (search within one section) to listviewpopulate (one item's values). The
' methods share form-level fields such as sqlStr, command and reader, so each query method opens
' its connection first and clears sqlStr and closes the connection once its queries are done.
#Region "Option Statements"

Option Explicit On

#End Region

#Region "Imports Statements"

Imports System
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Security
Imports System.Security.Permissions
Imports System.Security.AccessControl
Imports System.Windows.Forms.DataVisualization.Charting

Imports Microsoft.Win32
Imports System.Data.OleDb


#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom
#Region "Declaration"

    ''' <summary>
    ''' Root folder of the installed database. savedata only reads it and appends the database
    ''' subfolder and file name.
    ''' </summary>
    Private installpath As String
    ''' <summary>
    ''' Path of the live unit database. It is rebuilt at the start of each savedata call, is the
    ''' source for a backup, and is the file a restore overwrites.
    ''' </summary>
    Private filetocopy As String
    ''' <summary>
    ''' Path of the backup copy under the application's startup folder. It is the target of a backup
    ''' and the source of a restore.
    ''' </summary>
    Private fileLocCopy As String
    Private g As Single

#End Region

#Region "Control Procedures"

    ''' <summary>
    ''' Runs one of two actions, chosen by an exact, case-sensitive match on strfilename. Any other
    ''' value changes nothing on disk, although both path fields are still rebuilt.
    ''' </summary>
    Public Sub savedata(ByVal strfilename As String)
        ' Both paths are rebuilt here on every call, so a changed installpath takes effect on the
        ' next backup or restore.
        filetocopy = installpath & "\database\dbunitscurrent.mdb"
        fileLocCopy = Application.StartupPath() & "\backup\dbunitscurrent.mdb"
        Select Case strfilename
            Case "BACKUP SYSTEM"
                ' The connection is opened before the copy and closed in Finally, so the shared
                ' connection state is the same after the copy whether or not it succeeds.
                Call chk_connection(conStr)
                Try
                    ' A missing live database is skipped silently, with no message, unlike the
                    ' restore branch below.
                    If File.Exists(filetocopy) Then
                        ' The True argument overwrites any earlier backup, so only the latest copy
                        ' is kept. If the backup folder does not exist, File.Copy throws and the
                        ' Catch shows the message.
                        File.Copy(filetocopy, fileLocCopy, True)
                    End If
                Catch ex As Exception
                    Call errordisplay("The following error has occured during the backup process, Please retry the process. " & ex.Message)
                Finally
                    Call close_connection()
                    sqlStr = ""
                End Try
            Case "RESTORE SYSTEM"
                Try
                    ' Restore needs an earlier backup. Without one, the user is told to run a
                    ' backup, and the live database is left untouched.
                    If File.Exists(fileLocCopy) Then
                        ' Overwrites the live database in place with the backup copy.
                        File.Copy(fileLocCopy, filetocopy, True)
                        Call errordisplay("Restore of system Successfully completed")
                    Else
                        Call errordisplay("Error : No system to Restore. Complete a successful backup before using this feature")
                    End If
                Catch ex As Exception
                    Call errordisplay("The following error has occured during the restore process, Please retry the process. Contact support@vendor.example with the following error if the problem presists.." & ex.Message)
                End Try
        End Select

    End Sub


    Public Sub txtconvert_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtconvert.KeyPress, R_flux.KeyPress, Rel_vol.KeyPress, rel_strip.KeyPress, tops_text.KeyPress, bots_text.KeyPress, f_text.KeyPress, tbox_1.KeyPress, tbox_2.KeyPress, tbox_3.KeyPress, TBox_4.KeyPress, Tbox_5.KeyPress, tbox_6.KeyPress, tbox_7.KeyPress, tbox_8.KeyPress, tbox_9.KeyPress, tbox_10.KeyPress, tbox_11.KeyPress, tbox_12.KeyPress, tbox_13.KeyPress, tbox_14.KeyPress, tbox_15.KeyPress, tbox_16.KeyPress, tbox_17.KeyPress, tbox_18.KeyPress, tbox_19.KeyPress, tbox_20.KeyPress, tbox_21.KeyPress, tbox_22.KeyPress, tbox_23.KeyPress, tbox_24.KeyPress, Text4.KeyPress, _Text5_1.KeyPress, _Text5_2.KeyPress, fstreams.KeyPress, ncomp.KeyPress, pchange.KeyPress, _data_1_0.KeyPress, _data_1_1.KeyPress, _data_1_2.KeyPress, _data_1_3.KeyPress, acon.KeyPress, bcon.KeyPress, ccon.KeyPress, amol.KeyPress, bmol.KeyPress, cmol.KeyPress, ch1mw.KeyPress, ch2mw.KeyPress, ch3mw.KeyPress, txt_f1.KeyPress, txt_f2.KeyPress, txt_f3.KeyPress, txt_f4.KeyPress, txt_f5.KeyPress, txt_f6.KeyPress, txt_a1.KeyPress, txt_a2.KeyPress, txt_a3.KeyPress, txt_a4.KeyPress, txt_a5.KeyPress, txt_a6.KeyPress, txt_x1.KeyPress, txt_x2.KeyPress, txt_x3.KeyPress
        '//use this block to restrict manual inputs in textbox
        Dim myInt As Integer
        ' The Select below tests the UTF-16 code of the key. For example, '7' gives 55 (inside 48
        ' To 57) and is kept, while 'x' gives 120 and falls to Case Else.
        myInt = AscW(e.KeyChar)

        Dim ISNUM As Boolean
        ISNUM = Char.IsNumber(e.KeyChar)
        Dim ISLETTER As Boolean
        ISLETTER = Char.IsLetter(e.KeyChar)

        Dim z As Byte = 1
        'filter
        '(8) backspace permission
        '(46) decimal permission
        '(48 - 57) - numbers permission   45-negative value receiver 
        Try
            ' Allowed keys are backspace, digits, '.', '+', '-', 'e' and 'E', so scientific input
            ' such as 1.5E-3 can be typed. Every other key, including Enter and Tab, is cancelled
            ' below.
            Select Case myInt
                ' Each key is judged alone, with no look at the text already typed, so signs or E
                ' can appear anywhere. For txtconvert, the IsNumeric test in
                ' txtconvert_TextChanged is what keeps a partial entry such as "1E-" out of
                ' calcresult.
                Case 8
                    '//Backspace
                Case 46
                    '//decimal
                Case 48 To 57
                    '//number
                Case 43
                    '//Plus sign
                Case 45
                    '//minus sign
                Case 101
                    '//lowercase E sign
                Case 69
                    '//Uppercase E sign
                Case Else
                    ' The rejected key is cancelled so it is never typed.
                    e.Handled = True
            End Select
        Catch ex As Exception
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the unit list and conversion label for the current group, then recalculates. The
    ''' strcmdbox test ignores case, and a value matching neither branch skips straight to
    ''' calcresult.
    ''' </summary>
    Public Sub cmdpopulatesel(strcmdbox As String)

        Dim ds1 As DataSet
        Dim dview1 As DataView
        Dim dataR As DataRowView
        Dim nCols As Integer, iCol As Integer
        Dim strSLCT As String
        Dim strconvert As String

        Try

            Call chk_connection(conStr)
            ' The group is always taken from cmd_unitsgroupadd, whichever combo raised the call,
            ' and set_intergroupnum turns it into the intgroupnum used in both queries.
            strSLCT = cmd_unitsgroupadd.Text
            Call set_intergroupnum(strSLCT)


            Select Case strcmdbox.ToUpper
                Case "CMBUNITGROUP"
                    ' Both branches call invisiable_control with the same argument before changing
                    ' the label.
                    Call invisiable_control(7)

                    ' Only rows for the chosen group whose intdisplay is not zero are listed.
                    sqlStr = "SELECT * FROM tbl_unitnames where intgroup = " & intgroupnum & " and intdisplay <> 0"
                    da1 = Createdataconn(sqlStr)
                    ds1 = New DataSet
                    ds1.Clear()
                    da1.Fill(ds1, "tbl_unitnames")
                    dview1 = ds1.Tables("tbl_unitnames").DefaultView
                    ' cmbloading is True only while the combo is being bound, so code that reads
                    ' it during binding can tell that the list, not the user, changed the
                    ' selection.
                    cmbloading = True
                    cmb_unitslist1.DataSource = dview1
                    cmb_unitslist1.DisplayMember = "fld_txtunitname1"
                    cmbloading = False
                    ' Only the first row is used, because of the Exit For. Its column at index 5
                    ' becomes the combo text, so selecting a new group always preselects that
                    ' row's unit.
                    For Each dataR In dview1
                        nCols = dview1.Table.Columns.Count - 1
                        For iCol = 0 To nCols
                            cmb_unitslist1.Text = (dataR(5).ToString)
                        Next
                        Exit For
                    Next

                    ' The preselected unit name feeds the second query. Doubling each apostrophe
                    ' keeps a name such as O'Brien inside the quoted SQL literal.
                    strconvert = cmb_unitslist1.Text
                    sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = '" & Replace(strconvert, "'", "''") & "' and intgroup = " & intgroupnum
                    Call chk_connection(conStr)

                    command = CreateCommand(sqlStr)
                    reader = command.ExecuteReader()
                    While reader.Read()

                        If reader.IsDBNull(0) Then

                        Else
                            ' For the four conversions that add an offset, a fixed formula is
                            ' shown instead of the stored intconvert value. For example, Celsius
                            ' to Fahrenheit with X = 100 gives (9/5)*100 + 32 = 212, and Kelvin to
                            ' Celsius with X = 300 gives 26.85.
                            Select Case strconvert.ToUpper
                                Case "KELVIN TO FAHRENHEIT"
                                    lab_disuntconv.Text = "(9/5)*(X - 273.15) + 32"
                                Case "KELVIN TO CELSIUS"
                                    lab_disuntconv.Text = "X - 273.15"
                                Case "CELSIUS TO RANKINE"
                                    lab_disuntconv.Text = "(9/5)*(X + 273.15)"
                                Case "CELSIUS TO FAHRENHEIT"
                                    lab_disuntconv.Text = "(9/5)*X + 32"
                                Case Else
                                    ' For every other conversion, the stored intconvert value is
                                    ' shown as the label text. If the value is null, the label
                                    ' keeps its earlier text.
                                    lab_disuntconv.Text = reader(0)
                            End Select
                        End If
                    End While
                    reader.Close()

                ' Runs when the user picks a unit from the list. The list is not rebound; only the
                ' label is recomputed for the current group and unit.
                Case "CMBUNITLIST"
                    strconvert = cmb_unitslist1.Text


                    Call invisiable_control(7)
                    sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = '" & Replace(strconvert, "'", "''") & "' AND intgroup = " & intgroupnum
                    command = CreateCommand(sqlStr)
                    reader = command.ExecuteReader()

                    While reader.Read()

                        If reader.IsDBNull(0) Then

                        Else
                            Select Case strconvert.ToUpper
                                Case "KELVIN TO FAHRENHEIT"
                                    lab_disuntconv.Text = "(9/5)*(X - 273.15) + 32"
                                Case "KELVIN TO CELSIUS"
                                    lab_disuntconv.Text = "X - 273.15"
                                Case "CELSIUS TO RANKINE"
                                    lab_disuntconv.Text = "(9/5)*(X + 273.15)"
                                Case "CELSIUS TO FAHRENHEIT"
                                    lab_disuntconv.Text = "(9/5)*X + 32"
                                Case Else
                                    lab_disuntconv.Text = reader(0)
                            End Select
                        End If

                    End While
                    reader.Close()


            End Select

            ' Runs after either branch has set the label, and also for an unmatched strcmdbox.
            Call calcresult()

        Catch Exc As Exception
            '//Display error message
            Call errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & Exc.Message)
        Finally
            ' sqlStr is cleared and the connection is closed whether the queries succeed or fail.
            sqlStr = ""
            Call close_connection()
        End Try
    End Sub


    ''' <summary>
    ''' Fills the nutrition group combo and the item list. An i_val of 0 selects the tables with
    ''' ndb_no and shrt_desc columns, and 1 selects the tables with food_id and food_name columns.
    ''' strNDB_ID starts as "0" and is only replaced in the case 0 fallback.
    ''' </summary>
    Public Sub cmdpopulategroups(ByVal i_val As Integer)

        Dim ds1nutri As DataSet
        Dim dview1nutri As DataView
        Dim dsitems As DataSet
        Dim dviewlitems As DataView
        Dim strNDB_ID As String = "0"

        Try

            Call chk_connectionnutri(conNutriStr)

            Select Case i_val
                Case 0


                    '//Populates cmd for usa items 
                    sqlStr = "SELECT * FROM tbl_group_displays where item_typ = 0 order by item_group asc"

                    da1nutri = Createdataconnnutri(sqlStr)
                    ds1nutri = New DataSet
                    da1nutri.Fill(ds1nutri, "tbl_group_displays")
                    dview1nutri = ds1nutri.Tables("tbl_group_displays").DefaultView

                    ' DataSource is set before ValueMember. SelectedValue is read only after
                    ' ValueMember is set, so it then holds item_number, or Nothing when the group
                    ' query returned no rows.
                    cmdfilterby.DataSource = dview1nutri
                    cmdfilterby.DisplayMember = "item_group"
                    cmdfilterby.ValueMember = "item_number" 'pass selected group number

                    If IsNothing(cmdfilterby.SelectedValue) Then
                        ' With no group available, a fixed section value is used so the item list
                        ' is still filled.
                        sqlStr = "SELECT * FROM tblproductsdatausa where sec_tion = '" & 3500 & "' order by shrt_desc asc"
                    Else
                        ' The group number is compared as a quoted string; for example, a selected
                        ' item_number of 5 gives sec_tion = '5'.
                        sqlStr = "SELECT * FROM tblproductsdatausa where sec_tion = '" & cmdfilterby.SelectedValue & "' order by shrt_desc asc"
                    End If
                    '//Populates list for item group selected
                    Call chk_connectionnutri(conNutriStr)
                    danutri = Createdataconnnutri(sqlStr)
                    dsitems = New DataSet
                    danutri.Fill(dsitems, "tblproductsdatausa")
                    dviewlitems = dsitems.Tables("tblproductsdatausa").DefaultView

                    If IsNothing(cmdfilterby.SelectedValue) Then
                        ' In the fallback case, the first item's second column becomes the id
                        ' passed to listviewpopulate. If the fallback query returns no rows,
                        ' Rows(0) throws and the Catch below reports it.
                        strNDB_ID = dsitems.Tables(0).Rows(0).Item(1).ToString
                    End If

                    lstitems.DataSource = dviewlitems
                    lstitems.DisplayMember = "shrt_desc"
                    lstitems.ValueMember = "ndb_no" 'pass selected item code

                Case 1
                    '//Populates cmd for INTL items 
                    sqlStr = "SELECT * FROM tbl_group_displays where item_typ = 1"

                    da1nutri = Createdataconnnutri(sqlStr)
                    ds1nutri = New DataSet
                    da1nutri.Fill(ds1nutri, "tbl_group_displays")
                    dview1nutri = ds1nutri.Tables("tbl_group_displays").DefaultView

                    cmdfilterby.DataSource = dview1nutri
                    cmdfilterby.DisplayMember = "item_group"
                    cmdfilterby.ValueMember = "item_number" 'pass selected group number

                    If IsNothing(cmdfilterby.SelectedValue) Then
                        ' In the INTL fallback, section 0 is used and strNDB_ID stays "0".
                        sqlStr = "SELECT * FROM tblproductsdata where sec_tion = '" & 0 & "' order by food_name asc"
                    Else
                        sqlStr = "SELECT * FROM tblproductsdata where sec_tion = '" & cmdfilterby.SelectedValue & "' order by food_name asc"
                    End If

                    '//Populates list for item group selected
                    Call chk_connectionnutri(conNutriStr)
                    danutri = Createdataconnnutri(sqlStr)
                    dsitems = New DataSet
                    danutri.Fill(dsitems, "tblproductsdata")
                    dviewlitems = dsitems.Tables("tblproductsdata").DefaultView

                    lstitems.DataSource = dviewlitems
                    lstitems.DisplayMember = "food_name"
                    lstitems.ValueMember = "food_id" 'pass selected item code 

            End Select

            sqlStr = ""

            ' The connection is closed before listviewpopulate, which opens its own.
            Call close_connectionnutri()
            '//display the first iteme based on the group selected and populate the listview box
            If IsNothing(cmdfilterby.SelectedValue) Then
                listviewpopulate(i_val, strNDB_ID)
            End If

        Catch ex As Exception
            ' This path closes the connection but leaves sqlStr as it was.
            Call close_connectionnutri()
            '//Display error message
            Call errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Rebinds lstitems to the items of section sel_value, narrowed by str_search when it is not
    ''' empty. If str_search is Nothing, .Length throws and the Catch shows the error.
    ''' </summary>
    Public Sub pop_items(ByVal i_val As Integer, ByVal sel_value As String, ByVal str_search As String)
        Dim ds1nutri As DataSet
        Dim dview1nutri As DataView
        Try

            Select Case i_val
                Case 0
                    '//Populates search text box for us items

                    If str_search.Length > 0 Then
                        ' A substring match on the description. For example, str_search "milk"
                        ' becomes shrt_desc like '%milk%', so "Milk, whole" and "Buttermilk" both
                        ' match.
                        sqlStr = "SELECT * FROM tblproductsdatausa where sec_tion = '" & Replace(sel_value, "'", "''") & "' and shrt_desc like  '%" & Replace(str_search, "'", "''") & "%' order by shrt_desc asc"
                    Else
                        sqlStr = "SELECT * FROM tblproductsdatausa where sec_tion = '" & Replace(sel_value, "'", "''") & "' order by shrt_desc asc"
                    End If
                    Call chk_connectionnutri(conNutriStr)

                    danutri = Createdataconnnutri(sqlStr)
                    ds1nutri = New DataSet
                    danutri.Fill(ds1nutri, "tblproductsdatausa")

                    ' When no rows come back, a message is shown and lstitems stays bound to its
                    ' previous list instead of being emptied.
                    If ds1nutri.Tables.Count > 0 Then
                        If ds1nutri.Tables(0).Rows.Count > 0 Then
                            dview1nutri = ds1nutri.Tables("tblproductsdatausa").DefaultView

                            lstitems.DataSource = dview1nutri
                            lstitems.DisplayMember = "shrt_desc"
                            lstitems.ValueMember = "ndb_no" 'pass selected item code 
                        Else
                            Call errordisplay("No Data to display!")
                        End If
                    Else
                        Call errordisplay("No Data to display!")
                    End If

                Case 1

                    If str_search.Length > 0 Then
                        ' The same substring search as the case 0 branch, but on food_name in the
                        ' INTL table.
                        sqlStr = "SELECT * FROM tblproductsdata where sec_tion = '" & Replace(sel_value, "'", "''") & "' and food_name like  '%" & Replace(str_search, "'", "''") & "%' order by food_name asc"
                    Else
                        sqlStr = "SELECT * FROM tblproductsdata where sec_tion = '" & Replace(sel_value, "'", "''") & "' order by food_name asc"
                    End If
                    '//Populates search text box for intl items
                    Call chk_connectionnutri(conNutriStr)

                    danutri = Createdataconnnutri(sqlStr)
                    ds1nutri = New DataSet
                    danutri.Fill(ds1nutri, "tblproductsdata")

                    If ds1nutri.Tables.Count > 0 Then
                        If ds1nutri.Tables(0).Rows.Count > 0 Then
                            dview1nutri = ds1nutri.Tables("tblproductsdata").DefaultView

                            lstitems.DataSource = dview1nutri
                            lstitems.DisplayMember = "food_name"
                            lstitems.ValueMember = "food_id" 'pass selected item code
                        Else
                            Call errordisplay("No Data to display!")
                        End If
                    Else
                        Call errordisplay("No Data to display!")
                    End If

            End Select

        Catch ex As Exception
            '//Display error message
            Call errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            sqlStr = ""

            Call close_connectionnutri()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the values of one item in Listdata by column position. The labels must match the
    ''' column order of the table, because reader(n) reads by ordinal, not by name.
    ''' </summary>
    Public Sub listviewpopulate(ByVal i_val As Integer, str_prod As String)

        Try
            Call chk_connectionnutri(conNutriStr)
            ' Cleared before the query, so an id with no match leaves the list empty, and an error
            ' partway through leaves only the lines added so far.
            Listdata.Items.Clear()

            Select Case i_val

                Case 0
                    '//Populates list items for us items 
                    sqlStr = "SELECT * FROM tblproductsdatausa where ndb_no = '" & Replace(str_prod, "'", "''") & "'"

                    command = CreateCommandnutri(sqlStr)
                    reader = command.ExecuteReader()

                    While reader.Read()

                        ' A row whose first column is null is skipped entirely.
                        If reader.IsDBNull(0) Then

                        Else

                            ' Ordinals 1 to 54 are read, except 3, which has no line here.
                            Listdata.Items.Add("Identification : " & reader(1))
                            Listdata.Items.Add("Description : " & reader(2))
                            Listdata.Items.Add("Water(g/100g) : " & reader(4))
                            Listdata.Items.Add("Food energy(kcal/100g) : " & reader(5))
                            Listdata.Items.Add("Protein(g/100g) : " & reader(6))
                            Listdata.Items.Add("Total lipid(fat)(g/100g) : " & reader(7))
                            Listdata.Items.Add("Ash(g/100g) : " & reader(8))
                            Listdata.Items.Add("Carbohydrate,by difference(g/100g) : " & reader(9))
                            Listdata.Items.Add("Total dietary fiber(g/100g) : " & reader(10))
                            Listdata.Items.Add("Total sugars(g/100g) : " & reader(11))
                            Listdata.Items.Add("Calcium(mg/100g) : " & reader(12))
                            Listdata.Items.Add("Iron(mg/100g) : " & reader(13))
                            Listdata.Items.Add("Magnesium(mg/100g) : " & reader(14))
                            Listdata.Items.Add("Phosphorus(mg/100g) : " & reader(15))
                            Listdata.Items.Add("Potassium(mg/100g) : " & reader(16))
                            Listdata.Items.Add("Sodium(mg/100g) : " & reader(17))
                            Listdata.Items.Add("Zinc(mg/100g) : " & reader(18))
                            Listdata.Items.Add("Copper(mg/100g) : " & reader(19))
                            Listdata.Items.Add("Manganese(mg/100g) : " & reader(20))
                            Listdata.Items.Add("Selenium(micro gg/100g) : " & reader(21))
                            Listdata.Items.Add("Vitamin C(mg/100g) : " & reader(22))
                            Listdata.Items.Add("Thiamin (mg/100 g) : " & reader(23))
                            Listdata.Items.Add("Riboflavin(mg/100g) : " & reader(24))
                            Listdata.Items.Add("Niacin(mg/100g) : " & reader(25))
                            Listdata.Items.Add("Pantothenic acid(mg/100g) : " & reader(26))
                            Listdata.Items.Add("Vitamin B6(mg/100g) : " & reader(27))
                            Listdata.Items.Add("Folate,total(micro g/100g) : " & reader(28))
                            Listdata.Items.Add("Folic acid(micro g/100g) : " & reader(29))
                            Listdata.Items.Add("Food folate (micro g/100g) : " & reader(30))
                            Listdata.Items.Add("Folate(micro g dietary folate equivalents/100 g) : " & reader(31))
                            Listdata.Items.Add("Choline,total (mg/100 g),°C : " & reader(32))
                            Listdata.Items.Add("Vitamin B12(micro g/100g) : " & reader(33))
                            Listdata.Items.Add("Vitamin A(IU/100g) : " & reader(34))
                            Listdata.Items.Add("Vitamin A (micro g retinol activity equivalents/100g) : " & reader(35))
                            Listdata.Items.Add("Retinol(micro g/100g) : " & reader(36))
                            Listdata.Items.Add("Alpha-carotene(micro g/100g) : " & reader(37))
                            Listdata.Items.Add("Beta-carotene(micro g/100g) : " & reader(38))
                            Listdata.Items.Add("Beta-cryptoxanthin(micro g/100g) : " & reader(39))
                            Listdata.Items.Add("Lycopene (micro g/100g) : " & reader(40))
                            Listdata.Items.Add("Lutein+zeazanthin(micro g/100g) : " & reader(41))
                            Listdata.Items.Add("Vitamin E (alpha-tocopherol)(mg/100g) : " & reader(42))
                            Listdata.Items.Add("Vitamin D(micro g/100g) : " & reader(43))
                            Listdata.Items.Add("Vitamin D(IU/100g) : " & reader(44))
                            Listdata.Items.Add("Vitamin K (phylloquinone)(micro g/100g) : " & reader(45))
                            Listdata.Items.Add("Saturated fatty acid(g/100g) : " & reader(46))
                            Listdata.Items.Add("Monounsaturated fatty acids(g/100g): " & reader(47))
                            Listdata.Items.Add("Polyunsaturated fatty acids(g/100g) : " & reader(48))
                            Listdata.Items.Add("Cholesterol(mg/100g) : " & reader(49))
                            Listdata.Items.Add("household weight eg. : " & reader(50))
                            Listdata.Items.Add("household weight description eg. : " & reader(51))
                            Listdata.Items.Add("household weight eg. : " & reader(52))
                            Listdata.Items.Add("household weight description eg. : " & reader(53))
                            Listdata.Items.Add("Percent refuse : " & reader(54))
                        End If
                    End While
                    ' The reader is closed before Finally closes the connection.
                    reader.Close()

                Case 1
                    '//Populates list items for intl items 
                    sqlStr = "SELECT * FROM tblproductsdata where food_id = '" & Replace(str_prod, "'", "''") & "'"
                    command = CreateCommandnutri(sqlStr)
                    reader = command.ExecuteReader()

                    While reader.Read()

                        If reader.IsDBNull(0) Then

                        Else
                            ' The INTL table has fewer columns, so ordinals 1 to 10 cover all its
                            ' values.
                            Listdata.Items.Add("Identification : " & reader(1))
                            Listdata.Items.Add("Name : " & reader(2))
                            Listdata.Items.Add("Energy(kJ) : " & reader(3))
                            Listdata.Items.Add("Protein(g) : " & reader(4))
                            Listdata.Items.Add("Fat,total(g) : " & reader(5))
                            Listdata.Items.Add("Fat,saturated(g) : " & reader(6))
                            Listdata.Items.Add("Available carbohydrate(g) : " & reader(7))
                            Listdata.Items.Add("Total sugars(g) : " & reader(8))
                            Listdata.Items.Add("Sodium(mg) : " & reader(9))
                            Listdata.Items.Add("weight (g) : " & reader(10))
                        End If
                    End While
                    reader.Close()

            End Select

        Catch ex As Exception
            '//Display error message
            Call errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx  Error details : " & ex.Message)
        Finally
            sqlStr = ""
            Call close_connectionnutri()
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates only when the whole text parses as a number. For example, "1.5E-3" passes and
    ''' calls calcresult, while "1.5E-", typed on the way there, does not, so the last good result
    ''' stays shown.
    ''' </summary>
    Private Sub txtconvert_TextChanged(sender As Object, e As EventArgs) Handles txtconvert.TextChanged
        Dim SearchString As String
        SearchString = Me.txtconvert.Text
        If IsNumeric(Me.txtconvert.Text) = True Then
            Call calcresult()
        End If

    End Sub
#End Region

End Class
