' Runs several calculators on the main form: a two-reactant stoichiometry solver, a
' multi-component mole/mass table, a two-section distillation stage count, and a tree-menu
' launcher for equation solvers. The stoichiometry solver reads masses, molecular weights,
' purities and coefficients from text boxes and writes moles or masses into result labels. The
' component table is built in order: a mode button shapes the molgrid headers, then each Command4
' click stores one component in row k until the last one triggers the mode's totals routine. The
' distillation handler fills shared quadratic fields (s, b, A1, B1, C1, fact_ass, strip,
' wrong_text) before each call to solve_quad and reads num_stages back after it.
Option Strict Off
Option Explicit On

Imports WMPLib
Imports System
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports AxWMPLib
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization
Imports System.IO.Ports
Imports Microsoft.VisualBasic
Imports System.Environment
Imports System.Net.NetworkInformation


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Works on a reaction with coefficients amol, bmol and cmol (A and B react to give C). Given
    ''' amounts are found as mass / molecular weight × purity fraction. With the product unknown, it
    ''' finds the limiting reactant, the amount of C formed and the excess left over. With the
    ''' product known, it finds how much A and B are needed. Results are in moles unless mmswap is
    ''' checked, in which case they are converted to masses at the end.
    ''' </summary>
    Private Sub calch_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles calch.Click
        On Error GoTo error_handle
        Dim reacta As Double
        Dim reactb As Double
        Dim massa As Double
        Dim check1 As Boolean = mmswap.Checked
        ' Allowed inputs are A and B known with C unknown, or C known with A and/or B unknown. A
        ' "?" for C together with either reactant leaves too few knowns, so the handler stops.
        If ch1m.Text = "?" And ch3m.Text = "?" Then errordisplay("Error, Too many unknowns(?)") : Exit Sub
        If ch2m.Text = "?" And ch3m.Text = "?" Then errordisplay("Error, Too many unknowns(?)") : Exit Sub
        ' CDbl raises an error on text that is not a number, so a non-numeric coefficient goes to
        ' error_handle.
        If IsNothing(CDbl(amol.Text)) = True Or IsNothing(CDbl(bmol.Text)) = True Or IsNothing(CDbl(cmol.Text)) = True Then errordisplay("A,B,C must be > 0") : Exit Sub

        ' Headings are set to mole wording first. The mass wording is applied only after the mole
        ' results exist, in the check1 block at the end.
        If check1 = False Then
            Label71.Text = "Mole Given"
            Label72.Text = "Mole Required"
            Label73.Text = "Mole remaining/Produced"
        End If

        ' Copies the species names into the result column headers.
        _Label7_5.Text = ch1.Text
        _Label8_7.Text = ch2.Text
        _Label9_5.Text = ch3.Text
        _Label10_0.Text = ch4.Text

        'Stuff for differnet cases
        If ch3m.Text = "?" Then
            ' Moles of A and B actually available, with purity taken into account. For example, 10
            ' g at MW 20 and 50% gives 0.25 mol.
            _Label7_1.Text = ch1m.Text / (1 * ch1mw.Text) * (acon.Text / 100)
            _Label8_6.Text = ch2m.Text / (1 * ch2mw.Text) * (bcon.Text / 100)
            ' reacta is the A needed to use up all of the given B (a/b per mole of B). reactb is
            ' the B needed to use up all of the given A. Each one is compared against what was
            ' given.
            reacta = amol.Text / (1 * bmol.Text) * _Label8_6.Text
            reactb = bmol.Text / (1 * amol.Text) * _Label7_1.Text
            _Label7_2.Text = Format(reacta, strunit_set)
            _Label8_5.Text = Format(reactb, strunit_set)
            Dim remaina, remainb As Double
            ' Format returns text, which is converted back to Double here. The excess values are
            ' therefore rounded to the display precision before the sign tests, and a difference
            ' smaller than that precision counts as zero.
            remaina = Format(reacta - _Label7_1.Text, strunit_set)
            remainb = Format(reactb - _Label8_6.Text, strunit_set)

            ' Negative remaina means more A was given than B can consume, so B is limiting.
            ' Example: a=1, b=2, c=2 with 1 mol of A and 1 mol of B gives reacta=0.5 and
            ' remaina=-0.5, so C = 2/2×1 = 1 mol and A left over = 0.5 mol.
            If remaina < 0 And remainb >= 0 Then
                _Label9_3.Text = Format(cmol.Text / (1 * bmol.Text) * _Label8_6.Text, strunit_set)
                Dim reactc As Double
                reactc = Format(_Label7_1.Text - reacta, strunit_set)
                _Label7_3.Text = Format(reactc, strunit_set)
                _Label8_3.Text = 0
            ElseIf remaina >= 0 And remainb < 0 Then
                _Label9_3.Text = Format(cmol.Text / (1 * amol.Text) * _Label7_1.Text, strunit_set)
                Dim reactc As Double
                reactc = Format(_Label8_6.Text - reactb, strunit_set)
                _Label8_3.Text = Format(reactc, strunit_set)
                _Label7_3.Text = 0
            ElseIf remaina = 0 And remainb = 0 Then
                _Label9_3.Text = Format(cmol.Text / (1 * bmol.Text) * _Label8_6.Text, strunit_set)
                _Label8_3.Text = 0
                _Label7_3.Text = 0
            ElseIf Val(ch1.Text) > remainb Then
                _Label9_3.Text = Format(cmol.Text / (1 * bmol.Text) * _Label8_6.Text, strunit_set)
                Dim reactc As Double
                reactc = Format(_Label7_1.Text - reacta, strunit_set)
                _Label7_3.Text = Format(reactc, strunit_set)
                _Label8_3.Text = 0
            Else
                _Label9_3.Text = Format(cmol.Text / (1 * amol.Text) * _Label7_1.Text, strunit_set)
                Dim reactc As Double
                reactc = Format(_Label8_6.Text - reactb, strunit_set)
                _Label8_3.Text = Format(reactc, strunit_set)
                _Label7_3.Text = 0
            End If

        ElseIf ch1m.Text = "?" Or ch2m.Text = "?" And ch3m.Text <> "?" Then
            ' Product is known: its moles come from mass / MW × purity, and the required A and B
            ' are scaled from it by coefficient ratios.
            _Label9_3.Text = Format(ch3m.Text / (1 * ch3mw.Text) * (ccon.Text / 100), strunit_set)
            ' b/c and a/c moles of B and A per mole of C. Dividing by the purity fraction raises the
            ' required amount for impure stock. For example, 1 mol at 50% becomes 2 mol.
            _Label8_5.Text = Format(_Label9_3.Text * (bmol.Text / (1 * cmol.Text)) / (bcon.Text / 100), strunit_set)
            ' Same scaling as for B on the line above, using a/c and A's purity.
            _Label7_2.Text = Format(_Label9_3.Text * (amol.Text / (1 * cmol.Text)) / (acon.Text / 100), strunit_set)
        End If


        'If given M and compoents should change to mol after using reacts sub
        ' @ end
        If check1 = True Then
            ' Mass mode: each mole label is multiplied by its species' molecular weight. Reactant
            ' columns use ch1mw and ch2mw, and the product uses ch3mw.
            Label71.Text = "Mass Given"
            Label72.Text = "Mass Required"
            Label73.Text = "Mass remaining/Produced"
            If IsNothing(CDbl(_Label7_1.Text)) = False Then
                ' CDbl on the label text is also the guard here: label text that is not numeric
                ' raises an error and goes to error_handle.
                _Label7_1.Text = _Label7_1.Text * 1 * ch1mw.Text
                _Label8_6.Text = _Label8_6.Text * 1 * ch2mw.Text
            End If
            If IsNothing(CDbl(_Label7_2.Text)) = False Then
                _Label7_2.Text = _Label7_2.Text * 1 * ch1mw.Text
                _Label8_5.Text = _Label8_5.Text * 1 * ch2mw.Text
            End If
            If IsNothing(CDbl(_Label7_3.Text)) = False Then
                _Label7_3.Text = _Label7_3.Text * 1 * ch1mw.Text
                _Label8_3.Text = _Label8_3.Text * 1 * ch2mw.Text
            End If
            If IsNothing(massa) = False Then
                _Label9_3.Text = _Label9_3.Text * 1 * ch3mw.Text
            End If
            ' Clears the checkbox after the conversion, so the next click reports moles again
            ' unless mmswap is re-checked.
            check1 = False
            mmswap.CheckState = CheckState.Unchecked
        End If
        Exit Sub
        'code for running off ahead while in debug, ... //
        '... based off erros VB might find
error_handle:


        ' Any runtime error in the calculation ends up here and is reported through error_pro with
        ' code 99.
        error_pro((99))
    End Sub

    ''' <summary>
    ''' The boxes that take "?" for an unknown (dresults, calch) let it through; other keys are
    ''' filtered as the numeric boxes are.
    ''' </summary>
    Private Sub ch1m_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles ch1m.KeyPress, ch2m.KeyPress, ch3m.KeyPress, _stream_info_0.KeyPress, _stream_info_1.KeyPress, _stream_info_2.KeyPress, _stream_info_3.KeyPress, _stream_info_4.KeyPress, _stream_info_5.KeyPress
        If e.KeyChar <> "?"c Then txtconvert_KeyPress(sender, e)
    End Sub

    Private Sub mol_save_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mol_save.Click
        ' gensave reads these shared fields to know the table shape, so they must be set before
        ' the call. Rows are the component count plus two, e.g. 5 rows for 3 components.
        t_cols_mol = 8
        t_rows_mol = compn.Text + 2
        general_print = 2
        gensave()
    End Sub


  
    ''' <summary>
    ''' Stores the values entered for one component in molgrid row k and then advances k. The
    ''' weights and massv modes write name, column 2 and column 3; volume mode also writes column 4.
    ''' Mass-mol mode writes no row here. When k reaches the component count, the button is disabled
    ''' and the calculation for the current mode runs.
    ''' </summary>
    Private Sub Command4_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        On Error GoTo error_handle
        Dim yz As Short
        With molgrid
            If weights.Checked = True Then
                .Item(0, k).Value = comp_name.Text
                .Item(2, k).Value = _data_1_1.Text
                .Item(3, k).Value = _data_1_2.Text

            ElseIf massv.Checked = True Then
                .Item(0, k).Value = comp_name.Text
                .Item(2, k).Value = _data_1_1.Text
                .Item(3, k).Value = _data_1_2.Text

            ElseIf volume.Checked = True Then
                .Item(0, k).Value = comp_name.Text
                .Item(2, k).Value = _data_1_1.Text
                .Item(3, k).Value = _data_1_2.Text
                .Item(4, k).Value = _data_1_3.Text
            End If
        End With
        ' The last component has just been entered. Row compn+2 is labelled Totals, which is the
        ' bottom row of the compn+3 rows set by the mode handlers (row 5 for 3 components).
        If k = Val(compn.Text) Then
            With molgrid
                Command4.Text = "Calculate"
                yz = Val(compn.Text) + 2
                .Item(0, yz).Value = "Totals"
                Command4.Enabled = False
            End With
            ' Each mode runs its own totals routine and then for_decpoints to round the grid. Only
            ' the mode whose button is checked fires.
            If massmol.Checked = True Then Call molcase() : Call for_decpoints()
            If volume.Checked = True Then Call volcase() : Call for_decpoints()
            If massv.Checked = True Then Call masscase() : Call for_decpoints()
            If weights.Checked = True Then Call wghtcase() : Call for_decpoints()
        End If
        ' k moves on after every click, including the last one. save_option marks the table as
        ' having data to save.
        k = k + 1
        save_option = True
        Exit Sub

error_handle:
        error_pro((99))
    End Sub

    ''' <summary>
    ''' Sets the grid header text and entry labels for the checked mode. It also sets com and
    ''' dat_true, then widens the data columns.
    ''' </summary>
    Private Sub mol_okay_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mol_okay.Click
        Dim z As Integer
        Dim yz As Integer
        Dim y As Byte
        If Val(compn.Text) <= 0 Then errordisplay("Number of components must be greater then Zero.") : Exit Sub
        With molgrid
            .Columns(0).Width = 200
            .Item(0, 0).Value = "Component "
            z = CInt(Val(compn.Text)) + 3
            yz = 9
            com = Val(compn.Text)
            ' Two more rows than the mode handlers allocate, e.g. 8 rows for 3 components.
            .RowCount = com + 5
            If weights.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = False
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = False
                _data_label_0.Text = "Total Mass of Compound"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Percentage(%)of component"
                .Item(1, 0).Value = "Mass"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "%Comp."
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Mol. fac."
            ElseIf massv.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = False
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = False
                _data_label_0.Text = "Total Volume of Solution"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Mass of component"
                .Item(1, 0).Value = "Volume"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "Mass"
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Conc."
                .Item(7, 0).Value = "Density"
            ElseIf volume.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = True
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = True
                _data_label_0.Text = "Total Volume of Compound"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Percentage(%)of component"
                _data_label_3.Text = "Mol of component"
                .Item(1, 0).Value = "Volume"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "%Comp."
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Conc."
                .Item(7, 0).Value = "Density"
                .Item(8, 0).Value = "Mass"
            End If
        End With
        ' Adds 500 to the width of columns 1 to 8. The grid therefore needs at least nine columns,
        ' which the mode handlers create.
        For y = 1 To 8
            molgrid.Columns(y).Width = molgrid.Columns(y).Width + 500
        Next
        ' With more than one component, mol_okay is disabled after one use and the entry button is
        ' labelled for stepping through components.
        If Val(compn.Text) > 1 Then next_comp.Text = "Next Component" : mol_okay.Enabled = False
        next_comp.Enabled = True

    End Sub

    ''' <summary>
    ''' Clears the table through molclear and disables the clear button until a mode handler enables
    ''' it again.
    ''' </summary>
    Private Sub mol_clear_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mol_clear.Click
        Call molclear()
        mol_clear.Enabled = False
    End Sub

    ''' <summary>
    ''' Fires both when the weights button is checked and when it is cleared. The cells are cleared
    ''' and the grid is reshaped in both cases, but the weights headers and labels are written only
    ''' when it is checked.
    ''' </summary>
    Private Sub weights_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles weights.CheckedChanged
        Dim column As Integer
        Dim row As Integer
        If Val(compn.Text) <= 0 Then errordisplay("Number of components must be greater then Zero.") : Exit Sub
        Call mol_clear_cells()
        With molgrid
            Dim y As Byte
            row = 0
            column = 0

            ' Compares the grid control's own Text, not a cell. When it differs, the grid is
            ' rebuilt with compn+3 rows and nine columns of width 100.
            If .Text <> "Component" Then


                .Columns(0).Width = 200
                .Text = "Component "
                .RowCount = CInt(compn.Text) + 3
                .ColumnCount = 9
                For y = 1 To 8
                    .Columns(y).Width = 100
                Next
            End If
            com = compn.Text
            ' The Checked test keeps a button that is being cleared from overwriting the headers
            ' set by the newly selected mode.
            If weights.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = False
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = False
                _data_label_0.Text = "Total Mass of Compound"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Percentage(%)of component"
                .Item(1, 0).Value = "Mass"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "%Comp."
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Mol. fac."
            End If
        End With
        ' Re-arms the component entry: Command4 and mol_clear are enabled, and with several
        ' components mol_okay is disabled.
        If Val(compn.Text) > 1 Then Command4.Text = "Next Component" : mol_okay.Enabled = False
        mol_clear.Enabled = True
        Command4.Enabled = True

    End Sub

    ''' <summary>
    ''' Same flow as the weights handler, for the volume-of-solution mode. Here column 3 holds
    ''' component mass and columns 6 and 7 hold concentration and density.
    ''' </summary>
    Private Sub massv_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles massv.CheckedChanged
        Dim column As Integer
        Dim row As Integer
        If Val(compn.Text) <= 0 Then errordisplay("Number of components for a stream must be greater then Zero(0).") : Exit Sub
        Call mol_clear_cells()
        With molgrid
            Dim y As Byte
            column = 0
            row = 0
            If .Text <> "Component" Then
                .Columns(0).Width = 200
                .Item(column, row).Value = "Component "
                .RowCount = CInt(compn.Text) + 3
                .ColumnCount = 9
                For y = 1 To 8
                    .Columns(y).Width = 100
                Next
            End If
            com = compn.Text
            If massv.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = False
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = False
                _data_label_0.Text = "Total Volume of Solution"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Mass of component"
                .Item(1, 0).Value = "Volume"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "Mass"
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Conc."
                .Item(7, 0).Value = "Density"
            End If
        End With
        If Val(compn.Text) > 1 Then Command4.Text = "Next Component" : mol_okay.Enabled = False
        mol_clear.Enabled = True
        Command4.Enabled = True

    End Sub

    ''' <summary>
    ''' Same flow as the other mode handlers, but it shows all four entry boxes, fills headers for
    ''' columns 1 to 8, and rebuilds columns at width 500 instead of 100.
    ''' </summary>
    Private Sub volume_CheckedChanged_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles volume.CheckedChanged
        Dim column As Integer
        Dim row As Integer
        If Val(compn.Text) <= 0 Then errordisplay("Number of components must be greater then Zero.") : Exit Sub
        Call mol_clear_cells()
        With molgrid
            Dim y As Byte
            column = 0
            row = 0
            If .Text <> "Component" Then
                .Columns(0).Width = 200
                .Item(column, row).Value = "Component "
                .RowCount = CInt(compn.Text) + 3
                .ColumnCount = 9
                For y = 1 To 8
                    .Columns(y).Width = 500
                Next
            End If
            com = compn.Text
            If volume.Checked = True Then
                dat_true = 2
                _data_label_0.Visible = True
                _data_label_1.Visible = True
                _data_label_2.Visible = True
                _data_label_3.Visible = True
                _data_1_0.Visible = True
                _data_1_1.Visible = True
                _data_1_2.Visible = True
                _data_1_3.Visible = True
                _data_label_0.Text = "Total Volume of Compound"
                _data_label_1.Text = "Molecular Weight of component"
                _data_label_2.Text = "Percentage(%)of component"
                _data_label_3.Text = "Mol of component"
                .Item(1, 0).Value = "Volume"
                .Item(2, 0).Value = "Mol. W"
                .Item(3, 0).Value = "%Comp."
                .Item(4, 0).Value = "Mol"
                .Item(5, 0).Value = "Mol%"
                .Item(6, 0).Value = "Conc."
                .Item(7, 0).Value = "Density"
                .Item(8, 0).Value = "Mass"
            End If
        End With
        If Val(compn.Text) > 1 Then Command4.Text = "Next Component" : mol_okay.Enabled = False
        Command4.Enabled = True
        mol_clear.Enabled = True

    End Sub
    ''' <summary>
    ''' Finds the stage counts for the rectifying and stripping sections. Each section's operating
    ''' line y = s·x + b is intersected with the equilibrium curve y = αx/(1+(α-1)x). Rearranging
    ''' gives s(α-1)x² + (s + b(α-1) - α)x + b = 0, whose coefficients are passed to solve_quad as
    ''' A1, B1 and C1.
    ''' </summary>
    Private Sub Command5_Click_2(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        On Error GoTo error_handle
        strip = False
        rect = True
        ' Rectifying line: slope R/(R+1) and intercept tops/(R+1). Example: R=1, tops=0.9, α=2
        ' gives A1=0.5, B1=-1.05, C1=0.45, with roots 0.6 and 1.5. At x=0.6 both curves give
        ' y=0.75.
        s = R_flux.Text / (R_flux.Text + 1)
        b = tops_text.Text / (R_flux.Text + 1)
        A1 = s * (Rel_vol.Text - 1)
        B1 = s + b * (Rel_vol.Text - 1) - Rel_vol.Text
        C1 = b
        fact_ass = Rel_vol.Text
        wrong_text = "Rectifying section"
        Call solve_quad()
        Rect_num.Text = Format(num_stages, strunit_set)
        ' Stripping line through (bots, bots) and through the rectifying line's point at x =
        ' f_text. Its slope is (R·f + tops − (R+1)·bots)/((R+1)(f − bots)).
        s = (R_flux.Text * f_text.Text + tops_text.Text - (R_flux.Text + 1) * bots_text.Text) / ((R_flux.Text + 1) * (f_text.Text - bots_text.Text))
        ' Intercept equals bots·(1 − s), simplified to bots·(f − tops)/((R+1)(f − bots)).
        b = (f_text.Text - tops_text.Text) * bots_text.Text / ((R_flux.Text + 1) * (f_text.Text - bots_text.Text))
        A1 = s * (rel_strip.Text - 1)
        B1 = s + b * (rel_strip.Text - 1) - rel_strip.Text
        C1 = b
        strip = True
        fact_ass = rel_strip.Text
        wrong_text = "Stripping section"
        ' strip, fact_ass and wrong_text are overwritten before this second call, and num_stages
        ' now holds the stripping result.
        Call solve_quad()
        strip_num.Text = Format(num_stages, strunit_set)
        Exit Sub
error_handle:
        ' Errors from either section, including text that is not numeric or a zero denominator,
        ' show only in the stripping result box.
        If Err.Number > 0 Then strip_num.Text = "Error!check data."
    End Sub
 
 
''' <summary>
''' On a click, when the previously selected menu (compared in upper case) is the equation-solver
''' menu, it opens the selected tree node as an equation. This uses the node's text, its parent's
''' index and its own index.
''' </summary>
Private Sub tcal_Click_1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tcal.MouseClick
        Dim mnunameiq As TreeNode
        Dim namequick As String
        ' A top-level node has no parent. The Nothing check below uses this to reject clicks on
        ' category nodes.
        mnunameiq = treeView1.SelectedNode.Parent

        namequick = mnuselect_previous.ToUpper

        Select Case namequick

            Case Is = "&EQUATION SOLVERS"
                If IsNothing(mnunameiq) = False Then
                    chk_user()
                    ' The parent index is kept in the shared i_parent_node before setup_equations
                    ' is called.
                    i_parent_node = treeView1.SelectedNode.Parent.Index
                    setup_equations(treeView1.SelectedNode.Text, treeView1.SelectedNode.Parent.Index, treeView1.SelectedNode.Index, eventSender)
                Else
                    errordisplay("No Equation\Selection has been made !")
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Opens a clicked link from the instruction text in the form's embedded browser, then switches
    ''' to the web page tab to show it.
    ''' </summary>
    Private Sub rtxt_instr_TextLink(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        DefInstance.WebBrowser1.Navigate(e.LinkText.ToString())
        DefInstance.tabmain.SelectTab("TabWebPage")
    End Sub

End Class
