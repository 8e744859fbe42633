' Resets the heat-table entry screen, solves a mixing balance of two feeds and one product, and
' sets print sizes before calling gensave. The balance reads six stream_info boxes: feed one mass
' and percent (0, 1), feed two mass and percent (2, 3), and product mass and percent (4, 5). It
' solves whichever one or two boxes hold "?" from m0 + m2 = m4 and m0·p1 + m2·p3 = m4·p5. Results
' go into shared t_mass_str and per_mass_str variables before the matching case_ routine is
' called. With Option Strict Off, box text becomes a number implicitly when used in arithmetic.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks
Imports System.Math
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Dim d As Single
    Public WithEvents _Text5_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text5_6 As System.Windows.Forms.TextBox
    Public WithEvents _Text5_7 As System.Windows.Forms.TextBox
    Public WithEvents next_comp As System.Windows.Forms.Button
    Public WithEvents prod_comp As System.Windows.Forms.Button
    Public WithEvents h_change As System.Windows.Forms.Button
    Public WithEvents en_okay As System.Windows.Forms.Button
    Public WithEvents Temp_change As System.Windows.Forms.TextBox
    Public WithEvents pstreams As System.Windows.Forms.TextBox
    Public WithEvents _Label7_0 As System.Windows.Forms.Label
    Public WithEvents _Label8_0 As System.Windows.Forms.Label
    Public WithEvents nstream As System.Windows.Forms.Label
    Friend WithEvents DataGridHeat As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Returns the screen to its start state: feed, prod and heat shrink to one zeroed cell, the
    ''' component controls are disabled, entry boxes go back to 0 or 1, running totals and grid
    ''' counters reset, and grid rows are cleared, leaving en_okay as the enabled next step.
    ''' </summary>
    Private Sub Command1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click
        On Error GoTo badexit
        ReDim feed(1, 1)
        ReDim prod(1, 1)
        ReDim heat(1, 1)
        feed(1, 1) = 0
        prod(1, 1) = 0
        heat(1, 1) = 0
        Me.next_comp.Enabled = False
        Me.prod_comp.Enabled = False
        Me.h_change.Enabled = False
        Me.Label11.Text = "Number of components"
        Me._Label7_0.Text = "Component Flowrate"
        Me._Label7_0.Enabled = False
        Me._Label8_0.Text = "Component Heat Capacity"
        Me._Label8_0.Enabled = False
        Me.Label15.Enabled = False
        ' Option Strict Off allows numeric literals to be assigned to Text, so they show as "0"
        ' and "1".
        Me.ncomp.Text = 0
        Me.Text4.Text = 0
        Me.Text4.Enabled = True
        Me._Text5_5.Text = 0
        Me._Text5_6.Text = 0
        Me._Text5_7.Text = 0
        Me.Temp_change.Enabled = False
        Me.Temp_change.Text = 1
        Me.fstreams.Text = 1
        Me.pstreams.Text = 1
        Me.pchange.Text = 1
        Me.nstream.Text = 1
        ghcols = 2
        prow = 2
        zf = 0
        colk = 1
        HTOTALS = 0
        htotal = 0
        hhtotal = 0
        pptotal = 0
        coltotal = 1
        t_rows = 1
        wid_col = 0
        Me.en_okay.Enabled = True
        Me.DataGridHeat.Rows.Clear()
        Me.DataGridHeat.Refresh()
        Exit Sub
badexit:
        ' Errors 1 to 1000 warn the user and then continue at the next statement, while 3009,
        ' 30010 and 30014 continue silently; any other number leaves the Sub without resuming.
        Select Case Err.Number
            Case 1 To 1000
                errordisplay("An undetermined error has occured, close & restart this program !")
                Resume Next
            Case 3009
                Resume Next
            Case 30010
                Resume Next
            Case 30014
                Resume Next
        End Select
    End Sub
    ''' <summary>
    ''' Builds a key from the boxes marked "?", solves those unknowns, and marks the result as
    ''' savable.
    ''' </summary>
    Private Sub dresults_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dresults.Click
        On Error GoTo badexit
        Dim sllk As String
        Dim disp As Double
        Dim mol_1, mol_2, st_1, gl_1 As Double
        sllk = ""
        ' Digits are appended in box order, so the key is always ascending; unknown boxes 3 and 2
        ' give "23". Every one-box key and every two-box key has a Case below.
        If _stream_info_0.Text = "?" Then sllk = "0"
        If _stream_info_1.Text = "?" Then sllk = sllk & "1"
        If _stream_info_2.Text = "?" Then sllk = sllk & "2"
        If _stream_info_3.Text = "?" Then sllk = sllk & "3"
        If _stream_info_4.Text = "?" Then sllk = sllk & "4"
        If _stream_info_5.Text = "?" Then sllk = sllk & "5"
        ' A key with no "?", or with three or more, matches no Case, so nothing is solved, but
        ' dilute_save_option is still set.
        Select Case sllk
            Case Is = "0"
                '-- stream 0
                '-- solve for %wt str0
                '-- first get total mass in str 0
                disp = (_stream_info_4.Text * (_stream_info_5.Text / 100)) - (_stream_info_2.Text * (_stream_info_3.Text / 100))

                ' Feed one mass is the component left after feed two, divided by feed one's
                ' fraction. With 100 at 30% and 40 at 20%, 22 is left, and at 44% that gives 50.
                t_mass_str1 = disp / (_stream_info_1.Text / 100)
                case_0(t_mass_str1)
            Case "1"
                '-- stream 0
                '-- solve for total mass in stream 0
                per_mass_str1 = (((_stream_info_4.Text * _stream_info_5.Text / 100) - (_stream_info_2.Text * _stream_info_3.Text / 100)) * (100 / _stream_info_0.Text))
                case_1()
            ' Feed two mass depends only on the totals: product less feed one, taken as a
            ' magnitude.
            Case Is = "2"
                '-- stream 1
                '-- solve for total mass str 1
                t_mass_str2 = Abs(_stream_info_4.Text - _stream_info_0.Text)
                case_2()
            Case Is = "3"
                per_mass_str2 = (((_stream_info_4.Text * _stream_info_5.Text / 100) - (_stream_info_0.Text * _stream_info_1.Text / 100)) * (100 / _stream_info_2.Text))
                case_3()
            Case Is = "4"
                ' CDbl is needed because + between two Text strings would join them instead of
                ' adding.
                t_mass_str3 = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                case_4()
            Case Is = "5"
                per_mass_str3 = (((_stream_info_0.Text * _stream_info_1.Text / 100) + (_stream_info_2.Text * _stream_info_3.Text / 100)) * (100 / _stream_info_4.Text))
                case_5()
            Case Is = "01"
                '-- stream 0
                '-- solve for total mass str1 & str 2
                '-- solve for total mass in steam 0
                t_mass_sub_1_st1 = Abs(_stream_info_4.Text * _stream_info_5.Text / 100 - _stream_info_2.Text * _stream_info_3.Text / 100)
                ' Box 0 mass is the product less feed two, and its percentage follows from the
                ' component left. Example: 100 at 30% less 40 at 20% leaves 22 in 60, giving 36.7%.
                t_mass_str1 = _stream_info_4.Text - _stream_info_2.Text
                mol_1 = _stream_info_4.Text * _stream_info_5.Text / 100
                mol_2 = _stream_info_2.Text * _stream_info_3.Text / 100
                st_1 = mol_1 - mol_2
                gl_1 = st_1 * 100
                per_mass_str1 = gl_1 / t_mass_str1
                case_6()
                Exit Select
            Case Is = "23"
                t_mass_str2 = Abs(_stream_info_4.Text - _stream_info_0.Text)
                ' Feed two mass comes first, and the component it must carry is then divided by
                ' that mass to give its percent.
                per_mass_str2 = (((_stream_info_4.Text * _stream_info_5.Text / 100) - (_stream_info_0.Text * _stream_info_1.Text / 100)) * (100 / t_mass_str2))
                case_02()
            Case Is = "45"
                t_mass_str3 = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                ' Product mass is the sum of the feeds, and its percent is their combined
                ' component over that sum.
                per_mass_str3 = (((_stream_info_0.Text * _stream_info_1.Text / 100) + (_stream_info_2.Text * _stream_info_3.Text / 100)) * (100 / t_mass_str3))
                case_03()
            Case Is = "02"
                '-- stream 0 & 2
                '-- solve for %wt str 0 & 2
                mass_str_int = _stream_info_4.Text * _stream_info_5.Text / 100
                mass_str_int1 = _stream_info_4.Text * (_stream_info_1.Text / 100)
                mass_str_int2 = _stream_info_3.Text / 100 - _stream_info_1.Text / 100
                ' When p5 equals p1 the difference below is zero, and this branch sets feed two
                ' mass to zero instead of dividing.
                If mass_str_int = mass_str_int1 Then
                    t_mass_str2 = 0
                Else
                    ' Solves m2 = m4(p5 − p1)/(p3 − p1). Example: m4 100, p5 30, p1 44, p3 20
                    ' gives (30 − 44)/(0.20 − 0.44) = 58.33, so feed one is 41.67.
                    t_mass_str2 = (mass_str_int - mass_str_int1) / mass_str_int2
                End If
                t_mass_str1 = Abs(_stream_info_4.Text - t_mass_str2)
                case_04()
            Case Is = "03"
                '-- stream 0 & 2
                '-- solve for %wt str 0 & 2
                t_mass_str1 = Abs(_stream_info_4.Text - _stream_info_2.Text)
                '-- first calculate for %wt str 0
                mass_str_int = _stream_info_4.Text * _stream_info_5.Text / 100
                mass_str_int1 = t_mass_str1 * (_stream_info_1.Text / 100)
                mass_str_int2 = 100 / _stream_info_2.Text
                ' Abs keeps feed two percent positive whichever component term is larger.
                per_mass_str2 = Abs(mass_str_int - mass_str_int1) * mass_str_int2
                case_12()
            Case Is = "04"
                mass_str_int = _stream_info_2.Text * _stream_info_3.Text
                mass_str_int1 = _stream_info_2.Text * _stream_info_1.Text
                mass_str_int2 = Abs(_stream_info_5.Text - _stream_info_1.Text)
                If mass_str_int = mass_str_int1 Then
                    t_mass_str3 = mass_str_int
                Else
                    ' Product mass from m4·|p5 − p1| = m2·|p3 − p1|. Example: m2 40, p3 20, p1 44,
                    ' p5 30 gives 960/14 = 68.57, and feed one becomes 28.57.
                    t_mass_str3 = Abs(mass_str_int - mass_str_int1) / mass_str_int2
                End If
                t_mass_str1 = Abs(t_mass_str3 - _stream_info_2.Text)
                case_13()
            Case Is = "05"
                t_mass_str1 = Abs(_stream_info_4.Text - _stream_info_2.Text)
                mass_str_int = _stream_info_2.Text * _stream_info_3.Text / 100
                mass_str_int1 = t_mass_str1 * (_stream_info_1.Text / 100)
                mass_str_int2 = (100 / _stream_info_4.Text)
                ' Product percent is both feeds' component, 100 times over product mass.
                per_mass_str3 = (mass_str_int + mass_str_int1) * mass_str_int2
                case_14()
            Case Is = "24"
                mass_str_int = _stream_info_0.Text * _stream_info_5.Text
                mass_str_int1 = _stream_info_0.Text * _stream_info_1.Text
                mass_str_int2 = Abs(_stream_info_3.Text - _stream_info_5.Text)
                If mass_str_int = mass_str_int1 Then
                    t_mass_str2 = 0
                Else
                    ' Feed two mass from m0·|p5 − p1| = m2·|p3 − p5|, taken as magnitudes, and
                    ' product mass is then feed one plus feed two.
                    t_mass_str2 = Abs(mass_str_int - mass_str_int1) / mass_str_int2
                End If
                t_mass_str3 = _stream_info_0.Text + t_mass_str2
                case_15()
            Case Is = "25"
                t_mass_str2 = Abs(_stream_info_4.Text - _stream_info_0.Text)
                mass_str_int = t_mass_str2 * _stream_info_3.Text / 100
                mass_str_int1 = _stream_info_0.Text * (_stream_info_1.Text / 100)
                mass_str_int2 = (100 / _stream_info_4.Text)
                ' Product percent uses the derived feed two mass together with feed one's known
                ' component.
                per_mass_str3 = (mass_str_int + mass_str_int1) * mass_str_int2
                case_23()
            Case "12"
                'let's find stream 1
                t_mass_str2 = Abs(_stream_info_4.Text - _stream_info_0.Text)
                ' Percentages stay on the 0–100 scale because each product term keeps one percent
                ' factor. Example: m4 100, p5 30, p3 20, m0 60 gives m2 40, then (3000 − 800)/60 =
                ' 36.67.
                per_mass_str1 = ((_stream_info_4.Text * _stream_info_5.Text) - (_stream_info_3.Text * t_mass_str2)) / _stream_info_0.Text
                case_24()
            Case Is = "13"
                ' With two percentages unknown, one component equation cannot fix both, so the Sub
                ' exits before dilute_save_option is set.
                errordisplay("This Solution is not calculated for, at least two Percentages must be known")
                Exit Sub
            Case Is = "14"
                t_mass_str3 = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                ' Product mass is the feed sum, and feed one percent is the product's component
                ' less feed two's, over feed one mass.
                per_mass_str1 = Abs((t_mass_str3 * _stream_info_5.Text - (_stream_info_3.Text * _stream_info_2.Text)) / _stream_info_0.Text)
                case_25()
            Case Is = "15"
                errordisplay("This Solution is not calculated for, at least two Percentages must be known")
                Exit Sub
            Case Is = "34"
                t_mass_str3 = CDbl(_stream_info_0.Text) + CDbl(_stream_info_2.Text)
                ' Same as the previous case with the feeds swapped, giving feed two percent.
                per_mass_str2 = Abs((t_mass_str3 * _stream_info_5.Text - (_stream_info_0.Text * _stream_info_1.Text)) / _stream_info_2.Text)
                case_34()
            Case Is = "35"
                errordisplay("This Solution is not calculated for, at least two Percentages must be known")
                Exit Sub
        End Select
        ' Reached only after a solved case or an unmatched key, since the three percentage-pair
        ' cases exit earlier.
        dilute_save_option = True
        Exit Sub
badexit:
        ' Any runtime error, such as a read box holding non-numeric text, comes here and is
        ' reported through error_pro with code 99.
        error_pro(99)

    End Sub
    ''' <summary>
    ''' Sets the shared values d_rows_mol, d_cols_mol and general_print to 14, 3 and 3 before
    ''' calling gensave.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        d_rows_mol = 14
        d_cols_mol = 3
        general_print = 3
        gensave()
    End Sub

End Class
