' Drives the main form's tab switching, loads and shows periodic-table element data, and steps the
' user through entering feed, product and heat-change streams for a heat balance. A tab change
' clears displayed results, records mnuselect_previous, runs that tab's setup and shows its
' instructions; for some tabs program_val decides whether the tab may open or the form falls back
' to the first tab. Periodic records are read once from a pipe-delimited text file into arrperidc
' and later searched by symbol to build a balloon tooltip. The stream-entry handlers share
' counters such as comp_count, nstream, ghcols, prow, t_rows and h_count, and are meant to be used
' in order: en_okay, then next_comp for feed components, then prod_comp for product components,
' then h_change for heat changes, reaching hsolution.
Imports System.Threading.CancellationTokenSource
Imports System.Windows.Forms.DataVisualization.Charting
Imports WindowsApplication4.clsChemReacts
Imports WindowsApplication4.clsHYSPHASE
Imports WindowsApplication4.clsRATEEQS
Imports WindowsApplication4.clsbal_dipole
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks
Imports WindowsApplication4.clshydeqs
Imports WindowsApplication4.clswatereqs1
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub btnDataGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataGrid.Click
        NewDataGrid()
    End Sub

    ''' <summary>
    ''' Runs on every tab change; cleardisplayres is called before the sender is even checked, so it
    ''' also runs for tabs that are later refused.
    ''' </summary>
    Private Sub tabmain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabmain.SelectedIndexChanged
        cleardisplayres()
        ' The new TabControl is replaced at once by the cast of sender; a sender that is not a
        ' TabControl throws, and the empty Catch below swallows it without any message.
        Dim tabCtl As New System.Windows.Forms.TabControl
        Try
            tabCtl = CType(sender, TabControl)
            If Not IsNothing(tabCtl) Then
                ' Tabs are matched by their Name in lower case, so a renamed tab silently falls
                ' through with nothing but cleardisplayres done; any exception from a setup
                ' routine also ends the handler silently.
                Select Case tabCtl.SelectedTab.Name.ToLower
                    Case "tabunits"
                        mnuselect_previous = "&MAIN FUNCTIONS"
                        Call setup_units()
                        ' Assumes setup_units left the tree with a first root node that has at
                        ' least one child; otherwise the index error is swallowed and no
                        ' instructions are shown.
                        treeView1.SelectedNode = treeView1.Nodes(0).Nodes.Item(0)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.use_units, "")
                    Case "tabdatafiles"
                        Call chk_user()
                        ' Access is gated by program_val: data files open only for 0 or 2, while
                        ' other values show the message and return to the first tab.
                        Select Case program_val
                            Case 0, 2
                                mnuselect_previous = UCase("chemical data files")
                                Call chemdatafiles_setup()
                                treeView1.SelectedNode = treeView1.Nodes(1).Nodes.Item(0)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.data_files, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                ' Changing SelectedIndex to a different tab raises
                                ' SelectedIndexChanged again, so the handler re-enters and runs
                                ' the setup for tab 0.
                                tabmain.SelectedIndex = 0
                        End Select
                    Case "tabchemical"
                        Call chk_user()
                        Select Case program_val
                            Case 0, 2
                                mnuselect_previous = "&CHEMICAL DATA"
                                Call chemical_setup("INORGANIC")
                                treeView1.SelectedNode = treeView1.Nodes(0)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.chemical_data, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select
                    Case "tabequations"
                        Call chk_user()
                        Select Case program_val
                            Case 0, 1
                                mnuselect_previous = "&EQUATION SOLVERS"
                                Call equation_solvers_setup()
                                Dim ss As System.Windows.Forms.TreeNode = treeView1.Nodes(0)
                                ' Previous equation results are cleared and i_parent_node reset to
                                ' 0 before the first child node is selected, so setup_equations
                                ' starts from the first equation of the first group.
                                clear_equas_res()
                                treeView1.SelectedNode = treeView1.Nodes(0).Nodes.Item(0)
                                i_parent_node = 0
                                Call setup_equations(treeView1.SelectedNode.Text, 0, 0, treeView1)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.equation_solvers, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select

                    Case "tabunits"
                        Call chk_user()
                        mnuselect_previous = "&MAIN FUNCTIONS"
                        Call setup_units()
                        treeView1.SelectedNode = treeView1.Nodes(0).Nodes.Item(0)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.use_units, "")
                    Case "tabinfocharts"
                        ' Informational charts accept program_val 0, 1 or 2, so value 3, which
                        ' opens the external-program, process and designer tabs, is refused here.
                        Select Case program_val
                            Case 0, 1, 2
                                mnuselect_previous = "&Informational Charts"
                                Call info_chart_setup()
                                treeView1.SelectedNode = treeView1.Nodes(0).Nodes.Item(0)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.info_charts, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select

                    Case "taboptions"
                        mnuselect_previous = "extunitset"
                        Call unitsset_setup()
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.units_set, "")
                    Case "tabextprograms"
                        Select Case program_val
                            Case 0, 3
                                mnuselect_previous = "extprograms"
                                Call programs_setup()
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.Ext_Programs, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select
                    Case "tabmediaweb"

                        ' Unless the toolbar item shows image index 10, the media list is enabled
                        ' and the network tree rebuilt on every visit to this tab.
                        If ToolStripavstop.ImageIndex <> 10 Then
                            cmdmlists.Enabled = True
                            genMain()
                            Call filltreenetwork()
                        End If

                        mnuselect_previous = "&MEDIA"
                        Call setup_sidetree(1)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.media_player, "")
                        Call chk_user()
                    Case "tabwebpage"
                        ' The web tree is filled only while empty, so it is built on the first
                        ' visit and reused afterwards.
                        If Treewebview.Nodes.Count = 0 Then Call Webfilltreenetwork()
                        mnuselect_previous = "&WEB"
                        Call setup_sidetree(0)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.explorer, "")
                    Case "tabcalc"
                        mnuselect_previous = "C&ALCULATOR"
                        Call resetcalc()
                        Call setup_sidetree(2)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.calculator, "")
                        Call chk_user()
                    Case "tabprosim"
                        Select Case program_val
                            Case 0, 3
                                mnuselect_previous = "&PROSIM"
                                Call setup_sidetree(3)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.procs, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select

                    Case "tabchemdesigner"
                        Select Case program_val
                            Case 0, 3
                                mnuselect_previous = "CHEMICAL &DESIGNER"
                                Call setup_sidetree(4)
                                Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.chem_designer, "")
                            Case Else
                                errordisplay("This function is not available for this program For further information visit https://vendor.example")
                                tabmain.SelectedIndex = 0
                        End Select

                    Case "tabpgraphs"
                        mnuselect_previous = "&GRAPHS"
                        Call setup_sidetree(5)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.plotting_Graphs, "")

                    Case "tabperiodic"
                        ' Periodic data is loaded lazily; if the file could not be read, arrperidc
                        ' stays empty and loading is retried on the next visit.
                        If arrperidc.Count < 1 Then Call getperdicdata()
                        mnuselect_previous = "&periodic"
                        Call setup_sidetree(6)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.use_periodic, "")
                    ' Nutrition and the tabenumbers case share side tree 6 and the nutrition
                    ' instructions, and neither updates mnuselect_previous, so it keeps the
                    ' previous tab's value.
                    Case "tabnutrition"
                        Call setup_sidetree(6)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.nutrition, "")
                    Case "tabenumbers"
                        Call setup_sidetree(6)
                        Call DISPLAYINSTRUCTIONS(Enum_INSTRUC.nutrition, "")

                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends every line of datafiles\tblperdatawc.txt under the startup folder to arrperidc
    ''' unparsed; fields are split on "|" later by getperiodic_data. Calling it twice duplicates the
    ''' records, which is why the tab handler calls it only when the list is empty.
    ''' </summary>
    Public Sub getperdicdata()
        Dim fs As System.IO.Stream = Nothing
        Dim list As System.IO.StreamReader
        Dim str As String
        Dim sigma As String = ""
        Dim line As String
        Dim item As String = ""
        Dim strfile As String = ""
        ' The path is built from Application.StartupPath, so the data file must sit in a datafiles
        ' folder beside the executable.
        strfile = Application.StartupPath + "\datafiles\tblperdatawc.txt"
        Try
            list = New System.IO.StreamReader(strfile)
            If Not IsNothing(list) Then
                line = list.ReadLine()
                Do While (Not (line Is Nothing))
                    arrperidc.Add(line)
                    str = ""
                    line = list.ReadLine()
                Loop
                list.Close()
            End If
        Catch ex As Exception
            ' A missing or unreadable file only produces a message box; arrperidc keeps whatever
            ' lines were added before the failure.
            MessageBox.Show("Cannot read file from disk. Original error: " & ex.Message)
        Finally
            ' Check this again, since we need to make sure we didn't throw before...
            If fs IsNot Nothing Then
                fs.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' With ioption 1, finds the first record whose field 2 (the atomic symbol) equals selementname
    ''' ignoring case, e.g. "fe" matches "Fe", and attaches a balloon tooltip listing its fields to
    ''' the control named like sender on the periodic tab. The matching record must have at least 35
    ''' fields because index 34 is read; a shorter record throws and is reported through
    ''' programissue.
    ''' </summary>
    Public Sub getperiodic_data(ByVal ioption As Integer, ByVal selementname As String, Optional ByVal sender As Object = Nothing)

        Dim str As String = ""
        Dim item As String
        Dim icount As Integer
        Dim k As Integer
        Dim arrval() As String = Nothing
        Dim tb() As Control

        Dim shtml As String
        ' A new ToolTip is created on every call, and only the first control returned by
        ' rtncontrols receives it.
        Dim mydata As System.Windows.Forms.ToolTip = New System.Windows.Forms.ToolTip()
        Dim stooltip As String = ""
        Dim isettool As Integer = 0
        Dim count As Integer = 0
        Dim strval As String = ""
        Dim blnelement As Boolean = False
        Try

            ' The wait cursor is restored to Default only on the normal path below.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If arrperidc.Count > 0 Then

                Select Case ioption
                    Case 0 'all Elements
                        For Each item In arrperidc
                            str = item
                            arrval = str.Split("|"c)
                        Next item
                    Case 1 'selected element
                        For Each item In arrperidc
                            str = item
                            arrval = str.Split("|"c)
                            ' The comparison indexes field 2 of every record scanned, so any line
                            ' with fewer than three fields throws during the search before a match
                            ' is reached.
                            If arrval(2).ToString.ToLower = selementname.ToString.ToLower Then
                                blnelement = True
                                Exit For
                            End If
                        Next item

                        ' Exit For leaves arrval holding the matched record; when nothing matches,
                        ' arrval holds the last record scanned but blnelement stays False, so that
                        ' data is never shown.
                        If blnelement Then
                            ' sender is used late-bound through its name, so option 1 needs a
                            ' sender; the default Nothing would fail here and be reported by
                            ' programissue.
                            tb = rtncontrols(sender.name, "tabperiodic")
                            If tb.Length > 0 Then
                                ' Field positions follow the file layout: 5 name, 2 symbol, 6
                                ' mass, 15 configuration, 34 year, and so on; fields 13, 14, 16 to
                                ' 21, 26, 27, 29 and 31 to 33 are not shown.
                                stooltip = "Element Name : " + arrval(5).ToString.ToUpper + vbCrLf
                                stooltip = stooltip & "Atomic Symbol : " & arrval(2) & vbCrLf
                                stooltip = stooltip & "Atomic Mass : " & arrval(6) & vbCrLf
                                stooltip = stooltip & "Electron Configuration : " & arrval(15) & vbCrLf
                                stooltip = stooltip & "Year Discovered : " & arrval(34) & vbCrLf
                                stooltip = stooltip & "Color : " & arrval(28) & vbCrLf
                                stooltip = stooltip & "Structure : " & arrval(30) & vbCrLf
                                stooltip = stooltip & "Group : " & arrval(3) & vbCrLf
                                stooltip = stooltip & "Period : " & arrval(4) & vbCrLf
                                stooltip = stooltip & "Melting Point, °C : " & arrval(7) & vbCrLf
                                stooltip = stooltip & "Boiling Point, °C : " & arrval(8) & vbCrLf
                                stooltip = stooltip & "State at Room Temp : " & arrval(9) & vbCrLf
                                stooltip = stooltip & "Density g/mL : " & arrval(10) & vbCrLf
                                stooltip = stooltip & "Electron Negativity(Pauling) : " & arrval(11) & vbCrLf
                                stooltip = stooltip & "Electron Affinity(eV) : " & arrval(12) & vbCrLf
                                stooltip = stooltip & "Specific Heat (J/g K) : " & arrval(22) & vbCrLf
                                stooltip = stooltip & "Heat of Fusion (kJ/mol) : " & arrval(23) & vbCrLf
                                stooltip = stooltip & "Heat of Vaporization (kJ/mol) : " & arrval(24) & vbCrLf
                                stooltip = stooltip & "Thermal Conductivity (W/(m K)) : " & arrval(25) & vbCrLf

                                With mydata
                                    .ShowAlways = True
                                    .ToolTipTitle = "Item Name : " + arrval(5).ToString.ToUpper
                                    .IsBalloon = True
                                    .UseAnimation = True
                                    .UseFading = True
                                    .SetToolTip(tb(0), stooltip)
                                End With
                            End If
                        Else
                            errordisplay("Sorry, No Data Found")
                        End If
                End Select

            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            programissue(ex.Message.ToString, "getperiodic_data")
        End Try
    End Sub
    ''' <summary>
    ''' Starts stream entry: both the product and feed stream counts must be positive, and Val turns
    ''' non-numeric text into 0, so such input is rejected.
    ''' </summary>
    Private Sub en_okay_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles en_okay.Click

        If Val(pstreams.Text) > 0 And Val(fstreams.Text) > 0 Then
            next_comp.Enabled = True
            h_count = Val(pchange.Text)
            ' ReDim takes upper bounds, so three feed streams give feed(1, 3) with columns 0 to 3;
            ' without Preserve any earlier contents are discarded.
            ReDim feed(1, fstreams.Text)
            ReDim prod(1, pstreams.Text)
            ' h_count starts at the number of heat changes and is counted down by
            ' h_change_Click_1.
            ReDim heat(1, Val(pchange.Text))
            n_num_lab.Enabled = True
            _Label10_1.Enabled = True
            nstream.Enabled = True
            Label11.Enabled = True
            _Label7_0.Enabled = True
            _Label8_0.Enabled = True
            Label15.Enabled = True
            ncomp.Enabled = True
            Text4.Enabled = True
            com_name.Enabled = True
            _Text5_1.Enabled = True
            _Text5_2.Enabled = True
            Temp_change.Enabled = True
            Label38.Enabled = True
            Label39.Enabled = True

            ' The button disables itself so the arrays cannot be resized while components are
            ' being entered.
            en_okay.Enabled = False

        Else
            errordisplay("Error !, The values of feed & product streams must be greater than 0,(> 0), Please adjust the stream values before continuing.")
        End If
    End Sub

    Private Sub next_comp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles next_comp.Click
        ' Execution falls through into label 100 at the end, so error_pro(99) runs after both
        ' failed and normal completions; only the early Exit Sub skips it.
        On Error GoTo 100
        ' A component count of zero is rejected before any counter changes.
        If Val(ncomp.Text) = 0 Then
            errordisplay("Number of components for a stream must be greater then 0. Enter a value, greater then 0, for the number of components for this stream, both proceeding.")
            Exit Sub
        End If
        ' The label shows comp_count before this click's decrement; ghcols, prow and t_rows
        ' advance once per accepted click, and t_rows later sizes the print.
        n_num_lab.Text = comp_count
        ghcols = ghcols + 1

        prow = prow + 1
        t_rows = t_rows + 1
        If CInt(n_num_lab.Text) > 0 Then grid_display()

        ' When comp_count is 0 and feed streams remain, e.g. fstreams 2 with nstream 1, nstream
        ' becomes 2, comp_count is reset to 0 and coltotal advances for the new stream.
        If comp_count = 0 And Val(fstreams.Text) <> Val(nstream.Text) Then

            nstream.Text = nstream.Text + 1
            ncomp.Text = 0

            comp_count = ncomp.Text
            errordisplay("Enter new data for stream No. = " & Val(nstream.Text))
            coltotal = coltotal + 1
            _Text5_5.Text = 0

        ElseIf comp_count = 0 And Val(fstreams.Text) = Val(nstream.Text) Then

            next_comp.Enabled = False
            nstream.Text = 1
            comp_count = 0
            n_num_lab.Text = comp_count

            errordisplay("Enter product data for stream " & Val(nstream.Text))
            prod_comp.Enabled = True
            ncomp.Text = comp_count

        End If

        comp_count = comp_count - 1
        ' comp_count drops to -1 after a stream is finished, so the label is clamped to show 0.
        If comp_count <> -1 Then n_num_lab.Text = comp_count Else n_num_lab.Text = 0
        com_name.Text = ""
        ' The two value boxes are reset to 1 for the next component.
        _Text5_1.Text = 1
        _Text5_2.Text = 1
100:
        error_pro(99)
    End Sub

    ''' <summary>
    ''' Mirrors next_comp_Click_1 for product streams and also advances fz; error handling falls
    ''' through into label 100 the same way.
    ''' </summary>
    Private Sub prod_comp_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prod_comp.Click
        On Error GoTo 100
        If Val(ncomp.Text) = 0 Then
            errordisplay("Number of components for a stream must be greater then 0. Enter a value, greater then 0, for the number of components for this stream, both proceeding.")
            Exit Sub
        End If
        n_num_lab.Text = comp_count
        t_rows = t_rows + 1

        ghcols = ghcols + 1
        fz = fz + 1
        prow = prow + 1
        If CInt(n_num_lab.Text) > 0 Then gridprod()

        ' While product streams remain, a finished stream advances nstream numerically through Val
        ' before the next stream's data is asked for.
        If comp_count = 0 And Val(pstreams.Text) <> Val(nstream.Text) Then 'bottoms to features executed

            nstream.Text = Val(nstream.Text) + 1
            errordisplay("Enter new data for stream No. = " & Val(nstream.Text))
            _Text5_6.Text = 0
        End If
        com_name.Text = ""
        _Text5_1.Text = 1
        _Text5_2.Text = 1

        ' The last product stream disables this button, which with next_comp already disabled
        ' marks the end of stream entry.
        If comp_count = 0 And Val(pstreams.Text) = Val(nstream.Text) Then
            prod_comp.Enabled = False

        End If
        ' Once both entry buttons are disabled, requested heat changes switch the form to heat
        ' entry by relabelling the fields and enabling h_change; with no heat changes hsolution
        ' runs straight away.
        If Val(pchange.Text) > 0 And next_comp.Enabled = False And prod_comp.Enabled = False Then
            errordisplay("Enter heat change for Heat Change No. = " & h_count)
            _Label7_0.Text = "Heat Evolved + or -"
            _Label8_0.Text = "Flowrate (kmol/hr)"
            com_name.Enabled = False
            ncomp.Enabled = False
            Label11.Enabled = False
            nstream.Enabled = False
            Label38.Enabled = False
            Label39.Enabled = False
            h_change.Enabled = True

        ElseIf Val(pchange.Text) = 0 And next_comp.Enabled = False And prod_comp.Enabled = False Then
            hsolution()

        End If
        comp_count = comp_count - 1
        If comp_count <> -1 Then n_num_lab.Text = comp_count Else n_num_lab.Text = 0
100:
        error_pro(99)
    End Sub

    ''' <summary>
    ''' Each click adds _Text5_2 times _Text5_1 to the running total in _Text5_7, e.g. total 10 with
    ''' values 3 and 4 becomes 22, and counts h_count down.
    ''' </summary>
    Private Sub h_change_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles h_change.Click
        On Error GoTo 100

        _Text5_7.Text = Val(_Text5_7.Text) + Val(_Text5_2.Text) * Val(_Text5_1.Text)
        colk = colk + 1
        h_count = h_count - 1
        ' With pchange 2, the first click leaves h_count 1 and asks for the next change; the
        ' second reaches 0, disables the button and triggers hsolution.
        If h_count <= 0 Then
            h_change.Enabled = False
        Else
            errordisplay("Enter heat change for Heat Change No. = " & h_count)
        End If
        If h_change.Enabled = False Then
            hsolution()
        End If

100:
        error_pro(99)
    End Sub

    ''' <summary>
    ''' Sets heat_total_rows to the entered row count plus 8, e.g. t_rows 5 gives 13, and
    ''' general_print to 1 before gensave is called.
    ''' </summary>
    Private Sub Command2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command2.Click
        heat_total_rows = t_rows + 8
        general_print = 1
        gensave()
    End Sub

End Class
