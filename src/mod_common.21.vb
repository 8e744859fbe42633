' Grid routines for the main form. gensave writes the grid picked by general_print to a text file
' chosen in a save dialog, padding each cell to a 20-character field. molcase, volcase, masscase
' and wghtcase fill derived columns of molgrid for component rows 1 to compn and write running
' totals into a totals row below them. Those totals live in module-level variables that the
' calculation routines add onto but never zero, so molclear or mol_clear_cells must reset them
' before a repeated calculation. check_data raises data_error for visible equation boxes that are
' empty or, in case 1, whose b_ans flag is set.
Partial Module mod_common
	 Sub gensave()
        Dim line As String = ""
        On Error GoTo err_
		Dim fileIO As Integer
		Dim i As Short
        Dim j As Object
        Dim p As Object
		Dim len_a As Short
        Dim num As Object
        Dim c As Short
        With MainForm.DefInstance
            ' The file number is taken before the dialog so that the error handler always has a
            ' value to pass to FileClose.
            fileIO = FreeFile()
            .SaveFileDialog1.Filter = "Data File (*.dat)|*.dat"
            ' Cancelling the dialog leaves before any file is opened, so nothing is created or
            ' overwritten.
            If .SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
            ' The value of general_print picks the source grid: 1 is DataGridHeat, 2 is molgrid
            ' and 3 is DataGridView2. Any other value writes nothing and does not even open the
            ' file.
            Select Case general_print
                Case 1
                    FileOpen(fileIO, .SaveFileDialog1.FileName, OpenMode.Output)
                    ' The row index runs to heat_total_rows inclusive, while the column index
                    ' stops one short of heat_total_columns, so the row bound includes its last
                    ' value and the column bound is a count.
                    For k = 0 To heat_total_rows
                        For i = 0 To heat_total_columns - 1
                            len_a = Len(Convert.ToString(.DataGridHeat(i, k).Value))
                            p = .DataGridHeat(i, k).Value
                            ' Short values are padded with spaces to 20 characters. For example,
                            ' "12.5" (length 4) gets 16 spaces. Values of 20 characters or more
                            ' are written as they are, so their field is wider than the others.
                            If len_a < 20 Then
                                j = 20 - len_a
                                For c = 1 To j
                                    p = p & Space(1)
                                Next c
                            End If
                            ' Every cell, including the last one in the row, is followed by " | ".
                            ' The row string is built completely before anything is written.
                            line = line & p & " | "
                        Next i
                        ' WriteLine outputs the assembled row as a single quoted string followed
                        ' by a line break. The line is then emptied so the next row starts fresh.
                        Call WriteLine(fileIO, line)
                        line = ""
                    Next k
                    FileClose(fileIO)
                Case 2
                    FileOpen(fileIO, .SaveFileDialog1.FileName, OpenMode.Output)
                    ' For the molgrid, the row bound t_rows_mol is inclusive and the column bound
                    ' t_cols_mol is exclusive, the same pattern as the heat grid.
                    For k = 0 To t_rows_mol
                        For i = 0 To t_cols_mol - 1
                            len_a = Len(Convert.ToString(.molgrid(i, k).Value))
                            num = .molgrid(i, k).Value
                            If len_a < 20 Then
                                j = 20 - len_a
                                For c = 1 To j
                                    num = num & Space(1)
                                Next c
                            End If
                            line = line & num & " | "
                        Next i
                        Call WriteLine(fileIO, line)
                        line = ""
                    Next k
                    FileClose(fileIO)
                Case 3
                    FileOpen(fileIO, .SaveFileDialog1.FileName, OpenMode.Output)
                    ' For DataGridView2, the rows run 0 to d_rows_mol inclusive and the columns
                    ' run 0 to d_cols_mol minus one.
                    For k = 0 To d_rows_mol
                        For i = 0 To d_cols_mol - 1
                            len_a = Len(.DataGridView2(i, k).Value)
                            num = .DataGridView2(i, k).Value
                            If len_a < 20 Then
                                j = 20 - len_a
                                For c = 1 To j
                                    num = num & Space(1)
                                Next c
                            End If
                            line = line & num & " | "
                        Next i
                        Call WriteLine(fileIO, line)
                        line = ""
                    Next k
                    FileClose(fileIO)
            End Select
        End With
        Exit Sub
' The file is closed first on every error path. Error 53 gets the not-found message, 75 gets the
' path message, and the other codes from 1 to 423 get the general message. Code 32755 and anything
' above 423 leave silently.
err_:   FileClose(fileIO)
        Select Case Err.Number
            Case 53
                errordisplay("Error the File could not be found")
            Case 1 To 52, 54 To 74, 76 To 423
                errordisplay("A File Error has occured, check if data is displayed in the grid, and try again ")
            Case 75
                errordisplay("Path or filename can not be accessed, check path/file to be valid")
            Case 32755
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub
    Public Sub molcase()
        ''mol ratio vol%
        On Error GoTo err_
        Dim xx As DataGridView
        Dim m_vol As Double
        Dim vol_c As Double
        Dim j As Integer
        xx = MainForm.DefInstance.molgrid
        Dim k As Integer
        Dim total_c As Double
        Dim tota_v As Double
        With MainForm.DefInstance
            ' The component count is read from the compn text box and converted implicitly. Rows 1
            ' to n hold the components, and row n+3 is the totals row.
            For j = 1 To .compn.Text
                mol2 = xx.Item(2, j).Value
                mol1 = xx.Item(1, j).Value
                ' Column 3 is column 2 divided by column 1. For example, 10 and 2 give 5. A zero
                ' in column 1 jumps to the error handler.
                xx.Item(3, j).Value = mol2 / mol1
                k = .compn.Text + 3
                ' Each pass adds to tmol, tmass and tmolw and rewrites the totals row. The cells
                ' therefore end up holding the full sums once the loop finishes.
                tmol = tmol + (mol2 / mol1)
                xx.Item(3, k).Value = tmol
                k = .compn.Text + 3
                tmass = tmass + mol2
                xx.Item(2, k).Value = tmass
                k = .compn.Text + 3
                tmolw = tmolw + mol1
                xx.Item(1, k).Value = tmolw
            Next
            ' The second pass needs the finished tmol from the first pass. For example, ratios 5
            ' and 15 give tmol 20, so column 4 gets 25 and 75 and column 5 gets 0.25 and 0.75. The
            ' totals row then shows 100 and 1.
            For j = 1 To .compn.Text
                mol2 = xx.Item(2, j).Value
                mol1 = xx.Item(1, j).Value
                vol_c = ((mol2 / mol1) / tmol) * 100
                xx.Item(4, j).Value = vol_c
                m_vol = (mol2 / mol1) / tmol
                xx.Item(5, j).Value = m_vol
                k = .compn.Text + 3
                total_c = total_c + vol_c
                xx.Item(4, k).Value = total_c
                k = .compn.Text + 3
                tota_v = tota_v + m_vol
                xx.Item(5, k).Value = tota_v
            Next
        End With
        Exit Sub
err_:   error_pro(99)
    End Sub
    Public Sub for_decpoints()

        On Error GoTo err_
        Exit Sub
err_:   error_pro(99)
    End Sub
    Public Sub volcase()

        On Error GoTo err_
        Dim col As Integer
        Dim row As Integer
        Dim xx As DataGridView
        xx = MainForm.DefInstance.molgrid
        Dim j As Integer
        With MainForm.DefInstance
            For j = 1 To .compn.Text
                ' Column 2 supplies m_weight and column 3 supplies p_comp as a percentage. Both
                ' are read from the current component row.
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                col = 3 : row = j : p_comp = xx.Item(col, row).Value
                ' Column 1 becomes the total in _data_1_0 scaled by the percentage. For example,
                ' 200 at 25 percent gives 50. That result is read back as c_mass.
                col = 1 : row = j : xx.Item(col, row).Value = ((._data_1_0.Text * (p_comp / 100)))
                c_mass = xx.Item(col, row).Value
                ' Column 4 is taken as an input amount here. Its running sum mol_total goes into
                ' row n+2, which is the totals row for this routine.
                col = 4 : row = j : mol_comp = xx.Item(col, row).Value
                mol_total = mol_total + xx.Item(col, row).Value
                mass_total = mass_total + c_mass
                col = 1 : row = .compn.Text + 2 : xx.Item(col, row).Value = mass_total
                col = 4 : row = .compn.Text + 2 : xx.Item(col, row).Value = mol_total
                ' Column 8 is mol_comp times m_weight, and column 7 is that product divided by
                ' c_mass. The column 8 values are also summed into total_mass.
                col = 7 : row = j : xx.Item(col, row).Value = (mol_comp * m_weight) / c_mass
                col = 8 : row = j : xx.Item(col, row).Value = mol_comp * m_weight
                col = 8 : row = j : total_mass = xx.Item(col, row).Value + total_mass
            Next
            ' This pass depends on mol_total and mass_total being complete. Column 5 becomes each
            ' component's share of mol_total as a percentage, and column 6 is mol_comp divided by
            ' mass_total.
            For j = 1 To .compn.Text
                col = 1 : row = j : c_mass = xx.Item(col, row).Value
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                col = 4 : row = j : mol_comp = xx.Item(col, row).Value
                col = 5 : row = j : xx.Item(col, row).Value = (mol_comp / mol_total) * 100
                col = 5 : row = j : molp_total = molp_total + xx.Item(col, row).Value
                col = 5 : row = .compn.Text + 2 : xx.Item(col, row).Value = molp_total
                col = 6 : row = j : xx.Item(col, row).Value = mol_comp / mass_total
                col = 6 : row = j : molfac_total = molfac_total + xx.Item(col, row).Value
                col = 4 : row = .compn.Text + 2 : xx.Item(col, row).Value = mol_total
                col = 2 : row = j : molw_total = molw_total + xx.Item(col, row).Value
                col = 2 : row = .compn.Text + 2 : xx.Item(col, row).Value = molw_total
                col = 3 : row = j : comp_total = comp_total + xx.Item(col, row).Value
                col = 3 : row = .compn.Text + 2 : xx.Item(col, row).Value = comp_total
                ' total_mass is not written into the totals row until the second loop runs.
                col = 8 : row = .compn.Text + 2 : xx.Item(col, row).Value = total_mass
            Next
        End With
        xx = Nothing
        Exit Sub
err_:   error_pro(99)
    End Sub
    Public Sub masscase()

        On Error GoTo err_
        Dim col As Integer
        Dim row As Integer
        Dim xx As DataGridView
        xx = MainForm.DefInstance.molgrid
        Dim j As Integer
        With MainForm.DefInstance
            For j = 1 To .compn.Text
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                col = 3 : row = j : p_comp = xx.Item(col, row).Value
                ' Column 4 is p_comp divided by m_weight. For example, 30 and 15 give 2, which is
                ' also added to mol_total.
                col = 4 : row = j : xx.Item(col, row).Value = p_comp / m_weight
                c_mass = xx.Item(col, row).Value
                mol_total = mol_total + c_mass
                ' Column 6 is the column 4 value divided by the number in _data_1_0. CDbl converts
                ' that text explicitly, and a zero or non-number jumps to the handler.
                col = 6 : row = j : xx.Item(col, row).Value = c_mass / CDbl(._data_1_0.Text)
                conc = xx.Item(col, row).Value
                ' Column 7 works out to p_comp divided by _data_1_0. For example, p_comp 30,
                ' column 4 value 2 and conc 0.5 give 30 divided by 4, which is 7.5.
                col = 7 : row = j : xx.Item(col, row).Value = p_comp / (c_mass / conc)
            Next
            For j = 1 To .compn.Text
                ' Here c_mass is re-read from column 3, not column 1. Column 5 is therefore
                ' (column 3 / column 2) as a percentage of mol_total, the same share as column 4
                ' over mol_total.
                col = 3 : row = j : c_mass = xx.Item(col, row).Value
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                col = 5 : row = j : xx.Item(col, row).Value = ((c_mass / m_weight) / mol_total) * 100
                col = 5 : row = j : molp_total = molp_total + xx.Item(col, row).Value
                col = 5 : row = .compn.Text + 2 : xx.Item(col, row).Value = molp_total
                col = 4 : row = .compn.Text + 2 : xx.Item(col, row).Value = mol_total
                col = 2 : row = j : molw_total = molw_total + xx.Item(col, row).Value
                col = 2 : row = .compn.Text + 2 : xx.Item(col, row).Value = molw_total
                col = 3 : row = j : comp_total = comp_total + xx.Item(col, row).Value
                col = 3 : row = .compn.Text + 2 : xx.Item(col, row).Value = comp_total
                ' The totals row's column 1 is set to the text of _data_1_0 rather than to a
                ' summed value.
                col = 1 : row = .compn.Text + 2 : xx.Item(col, row).Value = ._data_1_0.Text
            Next
        End With
        xx = Nothing
        Exit Sub
err_:   error_pro(99)
    End Sub
    Public Sub wghtcase()
        On Error GoTo err_
        Dim col As Integer
        Dim row As Integer
        Dim xx As DataGridView
        xx = MainForm.DefInstance.molgrid
        Dim j As Integer
        With MainForm.DefInstance
            For j = 1 To .compn.Text
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                col = 3 : row = j : p_comp = xx.Item(col, row).Value
                ' Column 1 is the _data_1_0 total scaled by the column 3 percentage, the same as
                ' in volcase.
                col = 1 : row = j : xx.Item(col, row).Value = (._data_1_0.Text * (p_comp / 100))
                c_mass = xx.Item(col, row).Value
                ' The amount in column 4 is mass divided by m_weight. For example, 50 divided by
                ' 25 gives 2.
                col = 4 : row = j : xx.Item(col, row).Value = c_mass / m_weight
                mol_total = mol_total + (c_mass / m_weight)
                mass_total = mass_total + c_mass
                col = 1 : row = .compn.Text + 2 : xx.Item(col, row).Value = mass_total
            Next
        End With
        With MainForm.DefInstance
            For j = 1 To .compn.Text
                col = 1 : row = j : c_mass = xx.Item(col, row).Value
                col = 2 : row = j : m_weight = xx.Item(col, row).Value
                ' Once the first loop has fixed mol_total, column 5 is the percentage and column 6
                ' the fraction. For example, amounts 2 and 6 give mol_total 8, so column 5 gets 25
                ' and 75 and column 6 gets 0.25 and 0.75.
                col = 5 : row = j : xx.Item(col, row).Value = ((c_mass / m_weight) / mol_total) * 100
                col = 5 : row = j : molp_total = molp_total + xx.Item(col, row).Value
                col = 5 : row = .compn.Text + 2 : xx.Item(col, row).Value = molp_total
                col = 6 : row = j : xx.Item(col, row).Value = c_mass / m_weight / mol_total
                col = 6 : row = j : molfac_total = molfac_total + xx.Item(col, row).Value
                ' Unlike volcase, this routine writes the running molfac_total into the totals
                ' row.
                col = 6 : row = .compn.Text + 2 : xx.Item(col, row).Value = molfac_total
                col = 4 : row = .compn.Text + 2 : xx.Item(col, row).Value = mol_total
                col = 2 : row = j : molw_total = molw_total + xx.Item(col, row).Value
                col = 2 : row = .compn.Text + 2 : xx.Item(col, row).Value = molw_total
                col = 3 : row = j : comp_total = comp_total + xx.Item(col, row).Value
                col = 3 : row = .compn.Text + 2 : xx.Item(col, row).Value = comp_total
            Next
        End With
        xx = Nothing
        Exit Sub
err_:   error_pro(99)
    End Sub
    Sub units_label(ByVal lab_text As String)
        With MainForm.DefInstance
        End With
    End Sub
    Public Sub molclear()
        ' With Resume Next, a step that fails is skipped and the reset carries on.
        On Error Resume Next
        Dim col As Integer
        Dim row As Integer
        With MainForm.DefInstance
            ' Every shared total is zeroed here so that the next calculation does not add onto the
            ' previous results.
            k = 1
            tmol = 0
            tmass = 0
            tmolw = 0
            m_weight = 0
            p_comp = 0
            c_mass = 0
            mass_total = 0
            mol_total = 0
            total_mass = 0
            molfac_total = 0
            molp_total = 0
            molw_total = 0
            comp_total = 0
            kcomp = 1
            ' compn and the four _data boxes go back to 1. This keeps the loop bound and the
            ' divisions in the calculation routines away from empty text.
            .compn.Text = 1
            .comp_name.Text = ""
            ._data_1_0.Text = 1
            ._data_1_1.Text = 1
            ._data_1_2.Text = 1
            ._data_1_3.Text = 1
            row = 1 : col = 1 : .molgrid.Text = ""
            row = 1 : col = 0 : .molgrid.Text = ""
            row = 0 : col = 1 : .molgrid.Text = ""
            ' All columns and rows are removed from the grid. The mode checkboxes are unchecked
            ' and Command4 is disabled until the form sets them again.
            .molgrid.Columns.Clear()
            .molgrid.Rows.Clear()
            .weights.Checked = False
            .massv.Checked = False
            .volume.Checked = False
            .Command4.Enabled = False
        End With
    End Sub
    Public Sub mol_clear_cells()
        ' With Resume Next, writes to cells that do not exist are skipped rather than stopping the
        ' reset.
        On Error Resume Next
        ' The totals are reset the same way as in molclear. compn, the checkboxes and Command4 are
        ' left as they are.
        With MainForm.DefInstance
            k = 1
            tmol = 0
            tmass = 0
            tmolw = 0
            m_weight = 0
            p_comp = 0
            c_mass = 0
            mass_total = 0
            mol_total = 0
            total_mass = 0
            molfac_total = 0
            molp_total = 0
            molw_total = 0
            comp_total = 0
            kcomp = 1
            .comp_name.Text = ""
            ._data_1_0.Text = 1
            ._data_1_1.Text = 1
            ._data_1_2.Text = 1
            ._data_1_3.Text = 1
            .molgrid.Item(1, 1).Value = ""
            .molgrid.Item(1, 0).Value = ""
            .molgrid.Item(0, 1).Value = ""
            ' The grid is cleared and rebuilt with two columns and two rows, so it is never left
            ' empty.
            .molgrid.Columns.Clear()
            .molgrid.Rows.Clear()
            .molgrid.ColumnCount = 2
            .molgrid.RowCount = 2
        End With
    End Sub
    Sub all_numeric()
        displayinstructions(8, "")
    End Sub
    Sub check_data(ByVal byte_sit As Byte)
        With MainForm.DefInstance
            ' Each visible but empty equation box sets data_error. The flag is only ever set to
            ' True here, so the caller has to clear it beforehand.
            If .TextBox_equ1.Visible And .TextBox_equ1.Text = "" Then
                dataerror = .TextBox_equ1.Text
                data_error = True
            End If
            If .TextBox_equ2.Visible And .TextBox_equ2.Text = "" Then
                dataerror = .TextBox_equ2.Text
                data_error = True
            End If
            If .TextBox_equ3.Visible And .TextBox_equ3.Text = "" Then
                dataerror = .TextBox_equ3.Text
                data_error = True
            End If
            If .TextBox_equ4.Visible And .TextBox_equ4.Text = "" Then
                dataerror = .TextBox_equ4.Text
                data_error = True
            End If
            If .TextBox_equ5.Visible And .TextBox_equ5.Text = "" Then
                dataerror = .TextBox_equ5.Text
                data_error = True
            End If
            If .TextBox_equ6.Visible And .TextBox_equ6.Text = "" Then
                dataerror = .TextBox_equ6.Text
                data_error = True
            End If
            If .TextBox_equ7.Visible And .TextBox_equ7.Text = "" Then
                dataerror = .TextBox_equ7.Text
                data_error = True
            End If
            If .TextBox_equ8.Visible And .TextBox_equ8.Text = "" Then
                dataerror = .TextBox_equ8.Text
                data_error = True
            End If
            If .TextBox_equ9.Visible And .TextBox_equ9.Text = "" Then
                dataerror = .TextBox_equ9.Text
                data_error = True
            End If
            If .TextBox_equ10.Visible And .TextBox_equ10.Text = "" Then
                dataerror = .TextBox_equ10.Text
                data_error = True
            End If
            ' Only when byte_sit is 1 does a visible box with its matching b_ans flag set also
            ' raise the error. Other values run only the empty-box checks.
            Select Case byte_sit
                Case 1
                    If .TextBox_equ1.Visible And b_ans_1 Then
                        dataerror = .TextBox_equ1.Text
                        data_error = True
                    End If
                    If .TextBox_equ2.Visible And b_ans_2 Then
                        dataerror = .TextBox_equ2.Text
                        data_error = True
                    End If
                    If .TextBox_equ3.Visible And b_ans_3 Then
                        dataerror = .TextBox_equ3.Text
                        data_error = True
                    End If
                    If .TextBox_equ4.Visible And b_ans_4 Then
                        dataerror = .TextBox_equ4.Text
                        data_error = True
                    End If
                    If .TextBox_equ5.Visible And b_ans_5 Then
                        dataerror = .TextBox_equ5.Text
                        data_error = True
                    End If
                    If .TextBox_equ6.Visible And b_ans_6 Then
                        dataerror = .TextBox_equ6.Text
                        data_error = True
                    End If
                    If .TextBox_equ7.Visible And b_ans_7 Then
                        dataerror = .TextBox_equ7.Text
                        data_error = True
                    End If
                    If .TextBox_equ8.Visible And b_ans_8 Then
                        dataerror = .TextBox_equ8.Text
                        data_error = True
                    End If
                    If .TextBox_equ9.Visible And b_ans_9 Then
                        dataerror = .TextBox_equ9.Text
                        data_error = True
                    End If
                    If .TextBox_equ10.Visible And b_ans_10 Then
                        dataerror = .TextBox_equ10.Text
                        data_error = True
                    End If
            End Select
        End With
    End Sub
End Module
