' Copies equation-solver results from the solutions form onto the main form, blanks those result
' labels, checks by name whether a form is open, and routes menu caption strings to the main
' form's click handlers. The display routine reads the labels of frmsolutions.DefInstance and
' writes them into one to three parallel label sets on MainForm.DefInstance per answer slot. The
' solutions-form side is cleared with a single space rather than an empty string, and that single
' character is what makes the display routine treat a slot as empty and hide it. Each option
' router passes the caller's sender and EventArgs straight through, and a caption that matches no
' case does nothing.
Partial Module mod_common


    ''' <summary>
    ''' Handles seven answer slots, pairing lab_ans_1..7 with lab_ans_prs_7..13 in order. A slot is
    ''' shown only when its answer text is longer than one character. When it is shown, each target
    ''' label gets either str_error or the answer and its paired label joined by two spaces. For
    ''' example, "x = 2" and "(r)" become "x = 2  (r)". A non-empty str_error replaces the text of
    ''' every slot that is shown, so one error message appears in all visible slots.
    ''' </summary>
    Public Sub displayres(ByVal str_error As String)
        With frmsolutions.DefInstance
            ' The solution text is copied whether or not any answer slot turns out to be shown.
            MainForm.DefInstance.lab_solution1.Text = .lab_solution.Text
            ' The test is Length > 1, not > 0, so the single space written by cleardisplayres
            ' counts as empty. A genuine one-character answer such as "5" is hidden as well.
            If .lab_ans_1.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_11.Visible = True
                ' Len returns 0 for Nothing, so passing Nothing behaves the same as passing an
                ' empty string, and the normal answer text is used.
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_11.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_11.Text = .lab_ans_1.Text + "  " + .lab_ans_prs_7.Text
                End If

                ' lbc1 and lbcc1 receive exactly the same text as lab_ans_11, so the same answer
                ' appears in three places on the main form.
                MainForm.DefInstance.lbc1.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbc1.Text = str_error
                Else
                    MainForm.DefInstance.lbc1.Text = .lab_ans_1.Text + "  " + .lab_ans_prs_7.Text
                End If

                MainForm.DefInstance.lbcc1.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbcc1.Text = str_error
                Else
                    MainForm.DefInstance.lbcc1.Text = .lab_ans_1.Text + "  " + .lab_ans_prs_7.Text
                End If
            Else
                ' Hiding only changes Visible and leaves the old Text in place, so the labels show
                ' stale text if they are made visible later without being rewritten. The
                ' lab_ans_prs_71 label is hidden here, but the showing branch neither writes it
                ' nor makes it visible.
                MainForm.DefInstance.lab_ans_11.Visible = False
                MainForm.DefInstance.lab_ans_prs_71.Visible = False
                MainForm.DefInstance.lbc1.Visible = False
                MainForm.DefInstance.lbcc1.Visible = False

            End If
            If .lab_ans_2.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_21.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_21.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_21.Text = .lab_ans_2.Text + "  " + .lab_ans_prs_8.Text
                End If

                MainForm.DefInstance.lbc2.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbc2.Text = str_error
                Else
                    MainForm.DefInstance.lbc2.Text = .lab_ans_2.Text + "  " + .lab_ans_prs_8.Text
                End If

                MainForm.DefInstance.lbcc2.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbcc2.Text = str_error
                Else
                    MainForm.DefInstance.lbcc2.Text = .lab_ans_2.Text + "  " + .lab_ans_prs_8.Text
                End If
            Else
                MainForm.DefInstance.lab_ans_21.Visible = False
                MainForm.DefInstance.lab_ans_prs_81.Visible = False
                MainForm.DefInstance.lbc2.Visible = False

                MainForm.DefInstance.lbcc2.Visible = False
            End If
            If .lab_ans_3.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_31.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_31.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_31.Text = .lab_ans_3.Text + "  " + .lab_ans_prs_9.Text
                End If


                MainForm.DefInstance.lbc3.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbc3.Text = str_error
                Else
                    MainForm.DefInstance.lbc3.Text = .lab_ans_3.Text + "  " + .lab_ans_prs_9.Text
                End If

                MainForm.DefInstance.lbcc3.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbcc3.Text = str_error
                Else
                    MainForm.DefInstance.lbcc3.Text = .lab_ans_3.Text + "  " + .lab_ans_prs_9.Text
                End If
            Else
                MainForm.DefInstance.lab_ans_31.Visible = False
                MainForm.DefInstance.lab_ans_prs_91.Visible = False
                MainForm.DefInstance.lbc3.Visible = False

                MainForm.DefInstance.lbcc3.Visible = False
            End If

            If .lab_ans_4.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_41.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_41.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_41.Text = .lab_ans_4.Text + "  " + .lab_ans_prs_10.Text
                End If

                MainForm.DefInstance.lbc4.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbc4.Text = str_error
                Else
                    MainForm.DefInstance.lbc4.Text = .lab_ans_4.Text + "  " + .lab_ans_prs_10.Text
                End If


                MainForm.DefInstance.lbcc4.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbcc4.Text = str_error
                Else
                    MainForm.DefInstance.lbcc4.Text = .lab_ans_4.Text + "  " + .lab_ans_prs_10.Text
                End If
            Else
                MainForm.DefInstance.lab_ans_41.Visible = False
                MainForm.DefInstance.lab_ans_prs_101.Visible = False
                MainForm.DefInstance.lbc4.Visible = False

                MainForm.DefInstance.lbcc4.Visible = False
            End If

            ' Slot 5 writes to only two targets, lab_ans_51 and lbc5. There is no third copy for
            ' this slot.
            If .lab_ans_5.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_51.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_51.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_51.Text = .lab_ans_5.Text + "  " + .lab_ans_prs_11.Text
                End If

                MainForm.DefInstance.lbc5.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lbc5.Text = str_error
                Else
                    MainForm.DefInstance.lbc5.Text = .lab_ans_5.Text + "  " + .lab_ans_prs_11.Text
                End If

            Else
                MainForm.DefInstance.lab_ans_51.Visible = False
                MainForm.DefInstance.lab_ans_prs_111.Visible = False
                MainForm.DefInstance.lbc5.Visible = False

            End If

            ' Slots 6 and 7 write only to their lab_ans_61 and lab_ans_71 labels, with no lbc or
            ' lbcc copies.
            If .lab_ans_6.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_61.Visible = True
                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_61.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_61.Text = .lab_ans_6.Text + "  " + .lab_ans_prs_12.Text
                End If

            Else
                MainForm.DefInstance.lab_ans_61.Visible = False
                MainForm.DefInstance.lab_ans_prs_121.Visible = False

            End If

            If .lab_ans_7.Text.Length > 1 Then
                MainForm.DefInstance.lab_ans_71.Visible = True

                If Len(str_error) > 0 Then
                    MainForm.DefInstance.lab_ans_71.Text = str_error
                Else
                    MainForm.DefInstance.lab_ans_71.Text = .lab_ans_7.Text + "  " + .lab_ans_prs_13.Text
                End If

            Else
                MainForm.DefInstance.lab_ans_71.Visible = False
                MainForm.DefInstance.lab_ans_prs_131.Visible = False

            End If
        End With
    End Sub
    ''' <summary>
    ''' Resets the solutions form's answer and paired labels to a single space, so a later
    ''' displayres call hides every slot until new results are written. The main form's lbc and lbcc
    ''' copies are emptied, but their Visible flags are left as they are. The lab_solution label is
    ''' not touched.
    ''' </summary>
    Public Sub cleardisplayres()

        With frmsolutions.DefInstance
            .lab_ans_1.Text = " "
            .lab_ans_2.Text = " "
            .lab_ans_3.Text = " "
            .lab_ans_4.Text = " "
            .lab_ans_5.Text = " "
            .lab_ans_6.Text = " "
            .lab_ans_7.Text = " "
            .lab_ans_prs_7.Text = " "
            .lab_ans_prs_8.Text = " "
            .lab_ans_prs_9.Text = " "
            .lab_ans_prs_10.Text = " "
            .lab_ans_prs_11.Text = " "
            .lab_ans_prs_12.Text = " "
            .lab_ans_prs_13.Text = " "
        End With
        ' Exactly the lbc and lbcc labels that displayres can write are cleared here: lbc1-5 and
        ' lbcc1-4.
        With MainForm.DefInstance
            .lbc1.Text = ""
            .lbcc1.Text = ""
            .lbc2.Text = ""
            .lbcc2.Text = ""
            .lbc3.Text = ""
            .lbcc3.Text = ""
            .lbc4.Text = ""
            .lbcc4.Text = ""
            .lbc5.Text = ""
        End With
    End Sub

    ''' <summary>
    ''' Empties the main form's solution label and its per-slot answer and paired labels, which
    ''' cleardisplayres leaves alone. Visibility is not changed, so a label that is still visible
    ''' shows up blank.
    ''' </summary>
    Public Sub clear_equas_res()
        With MainForm.DefInstance
            .lab_solution1.Text = ""
            .lab_ans_11.Text = ""
            .lab_ans_prs_71.Text = ""
            .lab_ans_21.Text = ""
            .lab_ans_prs_81.Text = ""
            .lab_ans_31.Text = ""
            .lab_ans_prs_91.Text = ""
            .lab_ans_41.Text = ""
            .lab_ans_prs_101.Text = ""
            .lab_ans_51.Text = ""
            .lab_ans_prs_111.Text = ""
            .lab_ans_61.Text = ""
            .lab_ans_prs_121.Text = ""
            .lab_ans_71.Text = ""
            .lab_ans_prs_131.Text = ""
        End With
    End Sub

    ''' <summary>
    ''' Looks through Application.OpenForms and returns True at the first form whose Name equals
    ''' sformname under String.Equals, which is ordinal and case-sensitive. A name that differs only
    ''' in case is therefore reported as not open.
    ''' </summary>
    Public Function checkformopen(ByVal sformname As String) As Boolean
        Try
            For Each fmform As Form In Application.OpenForms
                If fmform.Name.Equals(sformname) Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Maps a graph menu caption to the matching MainForm handler and forwards the caller's sender
    ''' and e unchanged. Captions must match exactly, including case, and any other string falls
    ''' through with no effect.
    ''' </summary>
    Public Sub setup_graphs_options(ByVal soption As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Select Case soption
                Case "Open File"
                    MainForm.DefInstance.ToolStripButton2opengraph_Click(sender, e)
                    'Open File
                Case "Save File"
                    MainForm.DefInstance.ToolStripButton3savegraph_Click(sender, e)
                    'Save File
                Case "Save as Image File"
                    MainForm.DefInstance.ToolStripButton2copygraph_Click(sender, e)
                    'Save as image file
                Case "Paste Clipboard"
                    MainForm.DefInstance.ToolStripButton2pastegraph_Click(sender, e)
                    'Paste clipboard
                Case "Graph Data/Settings"
                    MainForm.DefInstance.ToolStripButton2Settingsgraph_Click(sender, e)
                    'graph data settings
                Case "Print"
                    MainForm.DefInstance.ToolStripButton2printgraph_Click(sender, e)
                    'Print graph
                Case "Print Preview"
                    MainForm.DefInstance.ToolStripButton1graphprintpreview_Click(sender, e)
                    'Print Preview
                Case "Print Page"
                    MainForm.DefInstance.ToolStripButton2graphprintpage_Click(sender, e)
                    'Print Page
                Case "Clear Graph"
                    MainForm.DefInstance.ToolStripButton2newgraph_Click(sender, e)
                    'Clear Graph

            End Select
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "setup_graphs_options")
        End Try
    End Sub

    ''' <summary>
    ''' Routes chemical design menu choices in the same way. Exceptions from these handlers are
    ''' reported with this routine's name and are not rethrown.
    ''' </summary>
    Public Sub setup_chemdes_options(ByVal soption As String, ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Select Case soption
                Case "New Design"
                    MainForm.DefInstance.ToolStripButton2chemnew_Click(sender, e)
                Case "Open File"
                    MainForm.DefInstance.ToolStripButton3chemopen_Click(sender, e)
                Case "Save File"
                    ' "Save File" in this router goes to a menu-item handler rather than to a
                    ' toolbar-button handler like the other captions.
                    MainForm.DefInstance.SaveToolStripMenuItem_Click(sender, e)
                Case "Print"
                    MainForm.DefInstance.Printchemdes_Click(sender, e)
                Case "Print Preview"
                    MainForm.DefInstance.Printpreviewchemdes_Click(sender, e)
            End Select
        Catch ex As Exception
            genfunctions.programissue(ex.Message.ToString, "setup_chemdes_options")
        End Try
    End Sub

    ''' <summary>
    ''' Routes media-player and web-browser captions the same way, but with no Try block. An
    ''' exception thrown by any of these handlers therefore propagates to the caller, unlike in the
    ''' graph and chemical design routers.
    ''' </summary>
    Public Sub setup_media_options(ByVal soption As String, ByVal sender As Object, ByVal e As System.EventArgs)
        With MainForm.DefInstance
            Select Case soption
                Case "Open File Explorer"
                    MainForm.DefInstance.ToolStripBtnfileexplorer_Click(sender, e)
                Case "Switch (Player/Web)"
                    MainForm.DefInstance.ToolStripBtnswitch_Click(sender, e)
                Case "Display Settings"
                    MainForm.DefInstance.ToolStripMenuItem9_Click(sender, e)
                Case "Open File"
                    MainForm.DefInstance.ToolStripButton1_Click_1(sender, e)
                Case "Import CDRom"
                    MainForm.DefInstance.ToolStripBtnimportcdrom_Click(sender, e)
                Case "Play"
                    MainForm.DefInstance.ToolStripavplay_Click(sender, e)
                Case "Stop"
                    MainForm.DefInstance.ToolStripavstop_Click(sender, e)

                Case "Go Home Web page"
                    MainForm.DefInstance.ToolStripMenuhome_Click(sender, e)

                ' The previous-page caption is handled by ToolStripMenuItem10_Click, while the
                ' next-page caption goes to webmenugoforward_Click. The two directions are handled
                ' by separately named handlers.
                Case "<< Previous Page"
                    MainForm.DefInstance.ToolStripMenuItem10_Click(sender, e)

                Case "Next Page >>"
                    MainForm.DefInstance.webmenugoforward_Click(sender, e)

                Case "Refresh Web page"
                    MainForm.DefInstance.menuwebrefresh_Click(sender, e)
                Case "Stop Web page load"
                    MainForm.DefInstance.menuwebstop_Click(sender, e)
                Case "Go to Web page"
                    MainForm.DefInstance.menuwebgo_Click(sender, e)
                Case "Open New Web Tab Page"
                    MainForm.DefInstance.WebPageToolStripMenuItem_Click(sender, e)
                    'open new page tab

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Only the two clipboard captions call a handler here. Like the media router, this routine has
    ''' no exception handling, so a clipboard handler failure reaches the caller.
    ''' </summary>
    Public Sub setup_calculator_options(ByVal soption As String, ByVal sender As Object, ByVal e As System.EventArgs)
        With MainForm.DefInstance
            Select Case soption
                Case "Copy to Clipboard"
                    .ToolStripBtncopycalc_Click(sender, e)
                Case "Paste from Clipboard"
                    .ToolStripBtnpastecalc_Click(sender, e)


                Case "0"

                Case "1"

                Case "2"

                Case "3"

                Case "4"

                Case "5"

                Case "6"

                Case "7"

                Case "8"

                Case "9"

                Case "."

                Case "="

                Case "+"

                Case "-"

                Case "/"

                Case "x"


            End Select
        End With
    End Sub

    ''' <summary>
    ''' Routes process-simulation design captions with no exception handling. Caption strings are
    ''' not unique across routers: "Display Settings" here calls btnsettingsgo_Click, while the
    ''' media router sends the same caption to ToolStripMenuItem9_Click. The action therefore
    ''' depends on which router the caller picks.
    ''' </summary>
    Public Sub setup_prosim_options(ByVal soption As String, ByVal sender As Object, ByVal e As System.EventArgs)
        With MainForm.DefInstance
            Select Case soption
                Case "Save File"
                    .ToolStripButton1savedesign_Click(sender, e)
                    'Save File
                Case "Open File"
                    .ToolStripButton2OpenDesign_Click(sender, e)
                    'Open File
                Case "Add New Item"
                    .ToolStripButton1NewDesign_Click(sender, e)
                    'New File
                Case "Start Process"
                    ' Starting and stopping go through different handlers, btnstartgo_Click and
                    ' ToolStripButton1stop_Click, so a change to one does not affect the other.
                    .btnstartgo_Click(sender, e)
                    'start process
                Case "Stop Process"
                    .ToolStripButton1stop_Click(sender, e)
                    'Stop Process
                Case "Display Settings"
                    .btnsettingsgo_Click(sender, e)
                    'Settings
                Case "Clear Design"
                    ' "Clear Design" calls ToolStripButton2cleareverything_Click, the handler
                    ' whose name indicates it clears everything.
                    .ToolStripButton2cleareverything_Click(sender, e)
                    'Clear All
                Case "Print"
                    .ToolStripButton1print_Click(sender, e)
                    'Print
                Case "Print Preview"
                    .ToolStripButton1printpreview_Click(sender, e)
                    'Print preview
            End Select
        End With
    End Sub

End Module
