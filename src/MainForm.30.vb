' Maintains and uses a list of measurement units kept in two OleDb tables. tbl_unitgroups names
' the groups, and tbl_unitnames holds each unit with its group number and either a conversion
' factor or a formula text. Saving runs from btn_calcresults_Click through addnewunit, which backs
' up first, finds or creates the group, then updates or inserts the unit before the lists are
' reloaded. Deleting only sets a unit's intdisplay to 0, and the queries that fill the unit list
' skip such rows. The database methods share the form-level conn, command, reader and sqlStr and
' call close_connection in their Finally blocks, while the key press handlers limit typing with
' messages chosen by strmenu_select.
Imports System.Data.OleDb
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Dim backuppath As String
    ''' <summary>
    ''' Set False at the start of addnewunit and True only after its last statement succeeds, so
    ''' btn_calcresults_Click can pick the status message; an exception anywhere in addnewunit
    ''' leaves it False.
    ''' </summary>
    Dim unitaddsuccess As Boolean
    ''' <summary>
    ''' Uppercased copies of the group and unit combo text, taken in btn_calcresults_Click before
    ''' its checks run.
    ''' </summary>
    Dim unitgrouptxt As String
    Dim unitconverttxt As String
    ''' <summary>
    ''' True only for the span in which a unit combo's DataSource and DisplayMember are being set,
    ''' then reset to False.
    ''' </summary>
    Dim cmbloading As Boolean
    ''' <summary>
    ''' Query text used by the list-filling methods; the Finally blocks of btndelete1_Click and
    ''' addnewunit clear it.
    ''' </summary>
    Dim sqlStr As String
    Dim result As UInteger

    ''' <summary>
    ''' Hides a unit rather than removing its row: intdisplay becomes 0, which the unit list queries
    ''' filter out. The match is on name only, so a name stored under two groups disappears from
    ''' both.
    ''' </summary>
    Private Sub btndelete1_Click(sender As System.Object, e As System.EventArgs) Handles btndelete1.Click
        ' An empty combo text stops here before any connection is made.
        If IsNothing(Me.cmb_unitslist1.Text.ToUpper) Or Me.cmb_unitslist1.Text.ToUpper = "" Then
            errordisplay("Please enter a valid Unit name. No unit has been Deleted due to invalid entry.")
            Exit Sub
        End If

        Try
            chk_connection(conStr)
            Dim x As Integer = 0
            Dim Msgresult As MsgBoxResult
            Dim a As String
            ' Answering No leaves the database unchanged; the Finally block still runs
            ' close_connection.
            Msgresult = MsgBox("Are you sure you want to delete the item?", MsgBoxStyle.YesNo)
            Select Case Msgresult
                Case MsgBoxResult.Yes
                    a = "update tbl_unitnames set intdisplay = '" & 0 & "' where fld_txtunitname1 = ?"
                    command = CreateCommand(a)
                    command.Parameters.AddWithValue("?", cmb_unitslist1.Text)
                    numrow = command.ExecuteNonQuery() ' update the row
                    conn.Close()
                    Me.Lab_add_unit.Text = "Unit Name Deleted!"

                    ' The refresh depends on the menu mode: ADDUNIT reloads through cmdpopulate,
                    ' and any other mode lists the groups stored with intdisplay -1 through
                    ' cmdpopulatedelete.
                    If strmenu_select.ToUpper = "ADDUNIT" Then

                        cmdpopulate("ADDUNIT")
                    Else
                        Call cmdpopulatedelete(-1)
                    End If

                Case MsgBoxResult.No
                    Exit Sub
            End Select

        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx" & " " & " Error details : " & ex.Message)

        Finally
            sqlStr = ""
            close_connection()

        End Try
    End Sub
    ''' <summary>
    ''' Despite its name this saves rather than converts: once all three fields have text it calls
    ''' addnewunit, and it reloads the lists with cmdpopulate only if unitaddsuccess came back True.
    ''' </summary>
    Private Sub btn_calcresults_Click(sender As System.Object, e As System.EventArgs) Handles btn_calcresults.Click
        Dim resultln As Double = 0
        Dim revresultln As Double = 0

        unitgrouptxt = Me.cmd_unitsgroupadd.Text.ToUpper
        unitconverttxt = Me.cmb_unitslist1.Text.ToUpper

        If IsNothing(Me.cmd_unitsgroupadd.Text.ToUpper) Or Me.cmd_unitsgroupadd.Text.ToUpper = "" Then
            errordisplay("Please enter a valid unit to convert. No conversion result has been calculated due to invalid entry.")
            Exit Sub
        End If

        If IsNothing(Me.cmb_unitslist1.Text.ToUpper) Or Me.cmb_unitslist1.Text.ToUpper = "" Then
            errordisplay("Please enter a valid unit to convert. No conversion result has been calculated due to invalid entry.")
            Exit Sub
        End If

        ' Only emptiness is checked; the factor text is passed on as typed.
        If IsNothing(Me.txt_unitvalue.Text.ToUpper) Or Me.txt_unitvalue.Text.ToUpper = "" Then
            errordisplay("Please enter a valid unit to convert. No conversion result has been calculated due to invalid entry.")
            Exit Sub
        End If
        addnewunit()
        If unitaddsuccess = True Then
            cmdpopulate("addunit")

            Me.Lab_add_unit.Text = "Unit Updated!"
        Else
            Me.Lab_add_unit.Text = "Unit failed to update!"
        End If

    End Sub
    ''' <summary>
    ''' Converts the value in txtconvert with the rule shown in lab_disuntconv and fills both a
    ''' forward and a reverse result. The label holds either one of four temperature formula
    ''' strings, matched by exact text, or a plain multiplier.
    ''' </summary>
    Sub calcresult()
        Dim resultln As Double = 0
        Dim revresultln As Double = 0
        Dim convval As String
        Dim convunit As String
        Try
            convval = Me.txtconvert.Text
            convunit = Me.lab_disuntconv.Text

            If IsNothing(convval.ToUpper) Or convval.ToUpper = "" Or convunit = "" Or IsNothing(convunit.ToUpper) Then
                errordisplay("Please enter a valid unit to convert. No conversion result has been calculated due to invalid entry.")
                Exit Sub
            End If

            ' Each formula case computes both directions, e.g. for "X - 273.15" an input of 300
            ' gives 26.85 forward and 573.15 reverse.
            Select Case convunit
                Case "(9/5)*(X - 273.15) + 32"
                    resultln = (9 / 5) * (CDbl(convval) - 273.15) + 32
                    revresultln = (5 / 9) * (CDbl(convval) - 32) + 273.15
                Case "X - 273.15"
                    resultln = (CDbl(convval) - 273.15)
                    revresultln = (CDbl(convval) + 273.15)
                Case "(9/5)*(X + 273.15)"
                    resultln = (9 / 5) * (CDbl(convval) + 273.15)
                    revresultln = (5 / 9) * ((CDbl(convval)) - 459.67 - 32)
                Case "(9/5)*X + 32"
                    resultln = (9 / 5) * CDbl(convval) + 32
                    revresultln = (5 / 9) * (CDbl(convval) - 32)
                ' Any other label text is read as a factor: value 2 with factor 1000 gives 2000
                ' forward and 0.002 reverse. Text that CDbl cannot read lands in the Catch below,
                ' while a factor of 0 does not throw, since Double division by zero gives an
                ' infinity or NaN.
                Case Else
                    revresultln = (CDbl(convval) / CDbl(convunit))
                    resultln = (CDbl(convval) * CDbl(convunit))
            End Select
            ' Both results use the format string held in mod_common.strunit_set.
            Me.lab_resultsln.Text = Format(resultln, mod_common.strunit_set)
            Me.lb_rev_rslt.Text = Format(revresultln, mod_common.strunit_set)
        Catch ex As Exception
            errordisplay("Conversion Error! Check Data and try again")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form's group and unit in three stages: a backup through savedata, then
    ''' find-or-create the group, then update-or-insert the unit row. The group number found or made
    ''' in the second stage is what ties the unit row to its group.
    ''' </summary>
    Sub addnewunit()
        Dim numrecs As Integer = 0
        Dim newrecsgroup As Boolean = False
        Dim newrecsunit As Boolean = False

        Dim addcnt As Integer
        Dim unitgroupnum As Integer = 0
        Dim chk As Boolean = True
        Dim strsql As String
        Try

            'Get data to insert into dbase

            Call savedata("BACKUP SYSTEM")
            Call chk_connection(conStr)

            ' Reset before any database work, so a failure in any later statement, which jumps to
            ' Catch, reports failure to the caller.
            unitaddsuccess = False

            'Check to see if A new group account exists if NOT insert the new record
            strsql = "Select intgroup FROM tbl_unitgroups where fld_groupname = ? AND intdisplay <> " & 0
            ' Only visible groups (intdisplay not 0) are matched, so a name that exists only as a
            ' hidden group counts as new and gets a fresh number. If several visible groups share
            ' the name, the last row read supplies the number.
            command = CreateCommand(strsql)
            command.Parameters.AddWithValue("?", Me.cmd_unitsgroupadd.Text)
            reader = command.ExecuteReader

            Select Case reader.HasRows
                Case False
                    'No Recs found so break and add new record for new set of units
                    newrecsgroup = True
                Case True
                    newrecsgroup = False
                    While reader.Read
                        unitgroupnum = CInt(reader.Item(0))
                    End While
            End Select
            reader.Close()
            Select Case newrecsgroup
                Case False
                Case True
                    ' New group numbers are one past the highest stored, hidden groups included:
                    ' with groups 1, 2 and 5 the new group is 6, and an empty table, where max is
                    ' DBNull, gives 1.
                    strsql = "Select max(intgroup) FROM tbl_unitgroups"
                    command = CreateCommand(strsql)
                    addcnt = 0
                    reader = command.ExecuteReader
                    While reader.Read
                        unitgroupnum = If(reader.IsDBNull(0), 0, reader.Item(0)) + 1
                    End While
                    reader.Close()
                    ' New groups are stored with intdisplay -1, the value cmdpopulatedelete(-1)
                    ' lists.
                    strsql = "insert into tbl_unitgroups(intgroup, fld_groupname, intdisplay) values( '" & unitgroupnum & "', " & _
                                                                "?," & -1 & ")"
                    command = CreateCommand(strsql)
                    command.Parameters.AddWithValue("?", Me.cmd_unitsgroupadd.Text)
                    numrow = command.ExecuteNonQuery() ' update the row

            End Select
            ' Looked up by name alone; the group test happens row by row in the loop below.
            strsql = "Select intgroup FROM tbl_unitnames where fld_txtunitname1 = ?"
            command = CreateCommand(strsql)
            command.Parameters.AddWithValue("?", Me.cmb_unitslist1.Text)
            reader = command.ExecuteReader

            Select Case reader.HasRows
                Case False
                    'No Recs found so break and add new record for new set of units
                    newrecsunit = True
                Case True
                    ' A row in this group ends the search. A name that exists only in another group
                    ' counts as new, so a second row with the same name is inserted for this
                    ' group.
                    While reader.Read

                        Select Case unitgroupnum = CInt(reader.Item(0))
                            Case True
                                newrecsunit = False
                                Exit While
                            Case Else
                                newrecsunit = True
                        End Select
                    End While
            End Select
            reader.Close()
            Select Case newrecsunit
                Case False
                    ' The row is matched on name and group, so only this group's row gets this
                    ' factor.
                    strsql = "update tbl_unitnames set intgroup = '" & unitgroupnum & "', intconvert = ? where fld_txtunitname1 = ? and intgroup = ?"
                    command = CreateCommand(strsql)
                    command.Parameters.AddWithValue("?", Me.txt_unitvalue.Text)
                    command.Parameters.AddWithValue("?", Me.cmb_unitslist1.Text)
                    command.Parameters.AddWithValue("?", unitgroupnum)
                    numrow = command.ExecuteNonQuery() ' update the row
                Case True
                    'Insert new row
                    strsql = "insert into tbl_unitnames(intgroup, fld_txtunitname1,intconvert,intdisplay) values( '" & unitgroupnum & "', " & _
                                                                "?, ?," & -1 & ")"
                    ' New unit rows also get intdisplay -1, with the factor text taken from
                    ' txt_unitvalue as typed.
                    command = CreateCommand(strsql)
                    command.Parameters.AddWithValue("?", Me.cmb_unitslist1.Text)
                    command.Parameters.AddWithValue("?", Me.txt_unitvalue.Text)
                    numrow = command.ExecuteNonQuery() ' update the row


            End Select
            unitaddsuccess = True

        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx" & " " & " Error details : " & ex.Message)

        Finally

            sqlStr = ""
            ' close_connection runs whether or not a statement failed.
            close_connection()

        End Try
    End Sub

    ''' <summary>
    ''' Screens single keystrokes in the factor box; character order is not checked, so '1e-3' and
    ''' '1-e3' both pass key by key.
    ''' </summary>
    Sub txt_unitvalue_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txt_unitvalue.KeyPress
        Dim scan As Integer = AscW(e.KeyChar)
        Dim isNum As Boolean = Char.IsNumber(e.KeyChar)
        Dim isLet As Boolean = Char.IsLetter(e.KeyChar)
        Dim lngth As Byte = 1
        Try
            Select Case scan
                ' Allowed keys are backspace, '+', '-', '.', digits and 'e'/'E', so a value such
                ' as 1.5e-3 can be typed. Any other key is cancelled so it is never typed.
                Case 8, 46, 48 To 57, 43, 45, 101, 69 'numbers, the period character
                    icount = 1
                Case Else
                    ' Setting Handled stops the character from reaching the text box.
                    e.Handled = True
                    icount = 1
            End Select
        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the unit combo and cmb_covertlist. Keys are sorted by character code into
    ''' rejected, digits and accepted; the rejected set includes Tab and Enter (both in 9 to 31) and
    ''' most punctuation, and the message shown depends on strmenu_select.
    ''' </summary>
    Sub cmb_unitslist1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmb_unitslist1.KeyPress, cmb_covertlist.KeyPress
        Dim scan As Integer = AscW(e.KeyChar)
        Dim isNum As Boolean = Char.IsNumber(e.KeyChar)
        Dim isLet As Boolean = Char.IsLetter(e.KeyChar)

        Try
            Select Case scan
                Case 0 To 7, 9 To 31, 33 To 39, 42 To 46, 58 To 64, 91, 93, 95, 96, 123 To 126
                    If strmenu_select.ToUpper = "CONVERT" Then

                        errordisplay("The keypressed can not be used to enter information. Please select a unit from the drop down list box display")
                    ElseIf strmenu_select.ToUpper = "ADDUNIT" Then

                        errordisplay("The keypressed can not be used to enter information. Please use only Letters (a - z)")
                    End If

                    e.Handled = True
                    Exit Sub

                ' Digits are accepted in ADDUNIT mode. In CONVERT mode the digit is not cancelled;
                ' a backspace keystroke is queued so it is erased after it appears.
                Case 48 To 57
                    If strmenu_select.ToUpper = "CONVERT" Then
                        errordisplay("The keypressed can not be used to enter information. Please select a unit from the drop down list box display")
                        SendKeys.Send("{backspace}")
                    End If

                ' Accepted without action: backspace, space, parentheses, '/', '\', '^' and
                ' letters, so a name like 'm/s^2' can be typed in ADDUNIT mode. Codes above 126
                ' match no case and pass as well.
                Case 8, 32, 40, 41, 47, 65 To 90, 92, 94, 97 To 122

            End Select


        Catch ex As Exception
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Rebinds the unit combo to the visible units of group unitgroup, shows the first one and
    ''' loads its stored factor into txt_unitvalue.
    ''' </summary>
    Sub maintain_displayunitnames(ByVal unitcontrol As String, ByVal unitgrptxt As String, ByVal unitconvrttxt As String, ByVal unitgroup As Integer)
        Dim newdgroup_row As DataRowView
        Dim txtunittext As String
        Dim ds1 As DataSet
        Dim dv1 As DataView

        Try
            Call chk_connection(conStr)

            ' DataSource must be cleared first, because Items.Clear throws while a combo is
            ' data-bound.
            Me.cmb_unitslist1.DataSource = Nothing
            Me.cmb_unitslist1.Items.Clear()
            Me.sqlStr = "SELECT * FROM tbl_unitnames where intgroup = " & unitgroup & " and intdisplay <> 0"
            da1 = Createdataconn(sqlStr)
            ds1 = New DataSet()
            ds1.Clear()
            da1.Fill(ds1, "tbl_unitnames")
            dv1 = ds1.Tables("tbl_unitnames").DefaultView()
            cmbloading = True
            Me.cmb_unitslist1.DataSource = dv1
            Me.cmb_unitslist1.DisplayMember = "fld_txtunitname1"
            cmbloading = False

            ' Only the first row is used: the inner loop repeats the same assignment from the
            ' sixth column (index 5, by position in SELECT *), and Exit For leaves after one row.
            ' With no visible units the body never runs.
            For Each newdgroup_row In dv1

                For i As Integer = 0 To dv1.Table.Columns.Count - 1
                    Me.cmb_unitslist1.Text = newdgroup_row(5).ToString()


                Next
                Exit For
            Next
            txtunittext = Me.cmb_unitslist1.Text
            Me.sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = ? and intgroup = " & unitgroup
            command = CreateCommand(sqlStr)
            command.Parameters.AddWithValue("?", txtunittext)
            reader = command.ExecuteReader
            ' If no row matches or the factor is NULL, txt_unitvalue keeps its earlier text.
            While reader.Read
                If reader.IsDBNull(0) Then
                Else
                    Me.txt_unitvalue.Text = reader.Item(0)
                End If

            End While
            reader.Close()
            conn.Close()

        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx" & " " & " Error details : " & ex.Message)
        Finally
            If reader IsNot Nothing Then reader.Close()
            close_connection()

        End Try
    End Sub
    ''' <summary>
    ''' Refills both combos: groups whose intdisplay equals deleteval, then the visible units of the
    ''' group that set_intergroupnum picks from the group combo's text, which after binding shows
    ''' the first listed group.
    ''' </summary>
    Private Sub cmdpopulatedelete(ByVal deleteval As Integer)

        Dim idx As Integer
        Dim ds As DataSet
        Dim dv As DataView
        Dim ds1 As DataSet
        Dim dv1 As DataView

        Try
            Call chk_connection(conStr)

            Me.cmd_unitsgroupadd.Text = ""
            Me.cmb_unitslist1.Text = ""


            ' Called with -1, this lists the groups stored with intdisplay -1. The unit list below
            ' leaves out hidden units.
            Me.sqlStr = "SELECT * FROM tbl_unitgroups where intdisplay = " & deleteval
            da = Createdataconn(sqlStr)
            ds = New DataSet()
            ds.Clear()

            da.Fill(ds, "tbl_unitgroups")
            dv = ds.Tables("tbl_unitgroups").DefaultView()
            Me.cmd_unitsgroupadd.DataSource = dv
            Me.cmd_unitsgroupadd.DisplayMember = "fld_groupname"

            idx = dv.Count

            Call chk_connection(conStr)

            ' intgroupnum is read by the next query, so this call has to follow the binding of the
            ' group combo.
            set_intergroupnum(Me.cmd_unitsgroupadd.Text)

            Me.sqlStr = "SELECT * FROM tbl_unitnames where  intgroup = " & intgroupnum & " and intdisplay <> 0"
            da1 = Createdataconn(sqlStr)
            ds1 = New DataSet()
            ds1.Clear()

            da1.Fill(ds1, "tbl_unitnames")
            dv1 = ds1.Tables("tbl_unitnames").DefaultView()
            cmbloading = True
            Me.cmb_unitslist1.DataSource = dv1
            Me.cmb_unitslist1.DisplayMember = "fld_txtunitname1"
            cmbloading = False

        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx" & " " & " Error details : " & ex.Message)

        Finally
            close_connection()

        End Try
    End Sub
    ''' <summary>
    ''' Sets combo text after a selection, by control name: CMBUNITGROUP copies both texts without
    ''' touching the database, and CMBUNITLIST also loads the unit's factor for the given group from
    ''' visible rows only. Any other name does nothing.
    ''' </summary>
    Private Sub maintain_display(ByVal unitcontrol As String, _
                                ByVal unitgrptxt As String, ByVal unitconvrttxt As String, ByVal unitgroup As Integer)
        Dim txtunittext As String

        Try


            Select Case unitcontrol.ToUpper
                Case "CMBUNITGROUP"
                    Me.cmd_unitsgroupadd.Text = unitgrptxt
                    Me.cmb_unitslist1.Text = unitconvrttxt
                    Me.cmb_unitslist1.Text = unitconvrttxt

                Case "CMBUNITLIST"

                    Me.cmb_unitslist1.Text = unitconvrttxt

                    txtunittext = unitconvrttxt
                    sqlStr = "SELECT intconvert FROM tbl_unitnames where fld_txtunitname1 = ? AND intgroup = " & unitgroup & " and intdisplay <> 0"

                    Call chk_connection(conStr)

                    command = CreateCommand(sqlStr)
                    command.Parameters.AddWithValue("?", txtunittext)
                    reader = command.ExecuteReader
                    ' As in maintain_displayunitnames, no match or a NULL factor leaves
                    ' txt_unitvalue unchanged.
                    While reader.Read
                        If reader.IsDBNull(0) Then
                        Else
                            Me.txt_unitvalue.Text = reader.Item(0)
                        End If

                    End While
                    reader.Close()

                    conn.Close()

            End Select

        Catch ex As Exception
            errordisplay("An error has ocured while updaing the database. Contact support@vendor.example visit https://vendor.example/support.aspx" & " " & " Error details : " & ex.Message)
        Finally
            close_connection()

        End Try
    End Sub


    ''' <summary>
    ''' Same key rules and messages as cmb_unitslist1_KeyPress, applied to the group combo.
    ''' </summary>
    Sub Cmd_unitsgroupadd_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles cmd_unitsgroupadd.KeyPress
        Dim scan As Integer = AscW(e.KeyChar)
        Dim isNum As Boolean = Char.IsNumber(e.KeyChar)
        Dim isLet As Boolean = Char.IsLetter(e.KeyChar)

        Try
            Select Case scan
                Case 0 To 7, 9 To 31, 33 To 39, 42 To 46, 58 To 64, 91, 93, 95, 96, 123 To 126
                    If strmenu_select.ToUpper = "CONVERT" Then

                        errordisplay("The keypressed can not be used to enter information. Please select a unit from the drop down list box display")
                    ElseIf strmenu_select.ToUpper = "ADDUNIT" Then

                        errordisplay("The keypressed can not be used to enter information. Please use only Letters (a - z)")
                    End If

                    e.Handled = True
                    Exit Sub

                Case 48 To 57
                    If strmenu_select.ToUpper = "CONVERT" Then
                        errordisplay("The keypressed can not be used to enter information. Please select a unit from the drop down list box display")
                        SendKeys.Send("{backspace}")
                    End If

                Case 8, 32, 40, 41, 47, 65 To 90, 92, 94, 97 To 122

            End Select


        Catch ex As Exception
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick the backup folder and stores it as the backuppath value under the
    ''' program's key in HKEY_LOCAL_MACHINE. The dialog starts at the stored path, or at a backup
    ''' folder beside the executable if none is stored.
    ''' </summary>
    Private Sub btnbackuppath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbackuppath.Click
        Dim FolderBrowserDialog1 As New FolderBrowserDialog
        Dim regkey As Microsoft.Win32.RegistryKey = Nothing

        Try

            reg_key = "SOFTWARE\Contoso Tools\" & program_name
            ' Opened for writing, which needs write rights to HKEY_LOCAL_MACHINE; a missing key
            ' returns Nothing, so the next line throws and the Catch shows the registry error.
            regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(reg_key, True)
            FolderBrowserDialog1.SelectedPath = regkey.GetValue("backuppath", Application.StartupPath & "\backup") 'get current path if exists
            If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
                ' Stored lowercased; nothing is written if the dialog is cancelled.
                regkey.SetValue("backuppath", FolderBrowserDialog1.SelectedPath.ToLower) 'will create if doesnt exit

            End If
        Catch ex As Exception
            errordisplay("Cannot continue, error in registry, contact support@vendor.example, webpage : https://vendor.example/support.aspx : error details : " & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Runs a backup or a restore through savedata depending on the button caption. The compare
    ''' uses the uppercased caption including its '&amp;' access-key marker, so '&amp;Backup System'
    ''' matches; any other caption does nothing.
    ''' </summary>
    Private Sub btnimportexport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimportexport.Click

        Select Case Me.btnimportexport.Text.ToUpper
            Case "&BACKUP SYSTEM"
                savedata("BACKUP SYSTEM")
            Case "&RESTORE SYSTEM"
                savedata("RESTORE SYSTEM")
        End Select
    End Sub
End Class
