' Handles MainForm events for the chemical designer tab, the chart, printing, the process
' simulation diagram and the periodic table labels. On the designer, these handlers share
' module-level lists: arrchemdesselectgraphics holds the selection rectangle, and arrchemdesitem,
' arrlabelchemdesitems and arrchemdesgcitem hold the drawn items. Each handler that changes those
' lists or the selection then wipes the tab surface to white and calls drawgrapics, so only the
' remaining items are painted again. The periodic table handlers do no work of their own. Each one
' passes a hard-coded element key and the sender to getperiodic_data.
Imports WMPLib
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Management
Imports System.ComponentModel
Imports Microsoft.VisualBasic.PowerPacks.Printing
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Appearance Tab Sheet Functions"
    ''' <summary>
    ''' Deletes every designer item whose position falls inside the single recorded selection
    ''' rectangle. The rectangle is stored as a separator-delimited string in which fields 4 and 5
    ''' are the left and top, and fields 6 and 7 are the width and height. Controls are removed from
    ''' the tab and disposed, and their entries are dropped from the tracking lists. Graphic entries
    ''' lying wholly inside the rectangle are removed too. The canvas is always repainted, even when
    ''' nothing was selected.
    ''' </summary>
    Private Sub DeleteToolStripMenuItems1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Reused scratch list: it holds control names in the first pass and list indices as
        ' strings in the later passes, and it is cleared between passes.
        Dim restoredselect As New ArrayList
        Try
            Dim clist() As System.Windows.Forms.Control
            Dim tempx As String = ""
            Dim y As Integer
            Dim x As Integer
            Dim xcnt As Integer
            Dim ycnt As Integer
            Dim z As Integer
            Dim splititem() As String
            Dim selecteditems As String = ""
            z = 0
            ' Runs only with exactly one selection rectangle; with none or several, nothing is
            ' deleted and the handler only clears and redraws the canvas.
            If arrchemdesselectgraphics.Count = 1 Then
                splititem = arrchemdesselectgraphics(0).Split(Module1.stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                ' The string fields are converted to Integer implicitly, so a non-numeric field
                ' throws and is reported by the Catch block.
                xcnt = splititem(4)
                ycnt = splititem(5)
                Dim borderwidth As Integer = splititem(6)
                Dim borderheight As Integer = splititem(7)

                ' Matching names are collected first and removed from arrchemdesitem in a second
                ' loop, because removing from a list while For Each enumerates it would throw.
                For Each selecteditems In arrchemdesitem
                    clist = Module1.rtncontrols(selecteditems, "tabchemdesigner")
                    If clist.Length > 0 Then
                        ' Only the control's top-left corner is tested, with inclusive edges. With
                        ' a rectangle at xcnt=100, ycnt=50, width 200 and height 100, a control at
                        ' Left=150, Top=80 is deleted even if its far edge extends beyond the
                        ' rectangle.
                        y = clist(0).Top
                        x = clist(0).Left
                        'determine if the control position is within the selected border
                        If x >= xcnt And x <= xcnt + borderwidth And y >= ycnt And y <= ycnt + borderheight Then
                            restoredselect.Add(selecteditems)
                            ' Removes the control from the tab by its name key, then disposes it
                            ' so its window handle is released.
                            tabmain.TabPages("tabchemdesigner").Controls.RemoveByKey(selecteditems)
                            clist(0).Dispose()
                        End If
                    End If
                Next
                selecteditems = ""
                For Each selecteditems In restoredselect
                    arrchemdesitem.Remove(selecteditems)
                Next
                tempx = ""
                restoredselect.Clear()

                ' Labels are tracked by position in arrlabelchemdesitems, so their indices are
                ' recorded instead of their names.
                For z = 0 To arrlabelchemdesitems.Count - 1 Step 1
                    tempx = arrlabelchemdesitems(z)
                    clist = Module1.rtncontrols(tempx, "tabchemdesigner")
                    If clist.Length > 0 Then
                        y = clist(0).Top
                        x = clist(0).Left

                        'determine if the control position is within the selected border
                        If x >= xcnt And x <= xcnt + borderwidth And y >= ycnt And y <= ycnt + borderheight Then
                            restoredselect.Add(z.ToString)

                            tabmain.TabPages("tabchemdesigner").Controls.RemoveByKey(tempx)
                            clist(0).Dispose()
                        End If
                    End If
                Next

                ' Indices are removed from highest to lowest because RemoveAt shifts later items
                ' down. For matches at 1 and 3 in ascending order, removing 1 would move the old
                ' item 3 to index 2, so RemoveAt(3) would hit the wrong item or fall out of range.
                ' The list was filled in ascending order, so reversing it gives descending order.
                restoredselect.Reverse()
                For Each tempx In restoredselect
                    ' The index string is converted implicitly back to Integer for RemoveAt.
                    arrlabelchemdesitems.RemoveAt(tempx)
                Next

                tempx = ""
                restoredselect.Clear()

                ' A graphic entry is deleted only when fields 4 to 7 all lie within the rectangle.
                ' Each string field is converted to a number for the comparison, and an entry with
                ' fewer than 12 fields throws an index error into the Catch block.
                For z = 0 To arrchemdesgcitem.Count - 1 Step 1
                    splititem = arrchemdesgcitem(z).split(Module1.stringSeparators, StringSplitOptions.RemoveEmptyEntries)
                    If splititem(4) >= xcnt And splititem(6) <= xcnt + borderwidth And splititem(5) >= ycnt And splititem(7) <= ycnt + borderheight Then
                        arrchemdesgcitem(z) = "line|^|Aquamarine|^|" & splititem(2) & "|^|" & splititem(3) & "|^|" & splititem(4) & "|^|" & splititem(5) & "|^|" & splititem(6) & "|^|" & splititem(7) & splititem(8) & "|^|" & splititem(9) & "|^|" & splititem(10) & "|^|" & splititem(11)
                        restoredselect.Add(z.ToString)
                    End If
                Next
                ' Reversed for the same reason as the label pass: descending indices keep RemoveAt
                ' from shifting the positions still to be removed.
                restoredselect.Reverse()
                For Each tempx In restoredselect
                    arrchemdesgcitem.RemoveAt(tempx)
                Next
                ' Dropping the rectangle means the next delete needs a fresh selection and that
                ' the rectangle is not redrawn.
                arrchemdesselectgraphics.Clear()
            End If

            ' The surface is painted directly rather than through Paint, so deleted items stay
            ' visible until it is filled white. Clearing must come before drawgrapics, or the
            ' redraw would be erased.
            Using g As Graphics = tabchemdesigner.CreateGraphics
                g.Clear(Color.White)
            End Using
            drawgrapics("tabchemdesigner")
        Catch ex As Exception
            ' Any failure is shown to the user. Items removed before the exception stay removed,
            ' and the redraw is skipped.
            errordisplay("Error in Deleting item : " & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Flips designer select mode; bchemdesselect is the flag that other designer code reads to
    ''' decide how mouse actions behave.
    ''' </summary>
    Private Sub SelectToolToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If bchemdesselect Then
            bchemdesselect = False
        Else
            bchemdesselect = True
        End If
    End Sub

    ''' <summary>
    ''' Commits in-place label editing: on Enter or Escape, the text box's text is copied into the
    ''' designer control named by seditctlrname, and the current font and colour settings are
    ''' applied to it. Escape commits just like Enter and does not discard the edit. Any other key
    ''' falls through to the text box as normal typing.
    ''' </summary>
    Private Sub txchemtyping_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txchemtyping.KeyPress
        Try
            ' Keys.Enter and Keys.Escape have the character codes 13 and 27, so they are compared
            ' against KeyChar after conversion.
            If e.KeyChar = Convert.ToChar(Keys.Enter) Or e.KeyChar = Convert.ToChar(Keys.Escape) Then
                Dim clist() As System.Windows.Forms.Control
                clist = rtncontrols(seditctlrname, "tabchemdesigner")
                If clist.Length > 0 Then
                    Dim lbl As Label
                    ' Implicit cast from Control; if the named control is not a Label, an
                    ' InvalidCastException is reported through errordisplay.
                    lbl = clist(0)
                    lbl.Font = My.Settings.fontchemdes
                    lbl.ForeColor = My.Settings.colourchemdestext
                    clist(0).Text = txchemtyping.Text
                    ' The editor is hidden and made read-only. Code that starts an edit must make
                    ' it visible and writable again.
                    txchemtyping.Visible = False
                    txchemtyping.ReadOnly = True

                End If
            End If
        Catch ex As Exception
            errordisplay("The following error occured :" & ex.Message.ToString)

        End Try


    End Sub


    ''' <summary>
    ''' Builds the hover text for data points in PChart1. For any other element, e.Text is left
    ''' unchanged. For a point at X=2, Y=5.5 in series S1 of area A1, the text is three lines: the
    ''' area, the series, and "X = 2   Y = 5.5".
    ''' </summary>
    Private Sub PChart1_GetToolTipText(ByVal sender As Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ToolTipEventArgs) Handles PChart1.GetToolTipText

        ' A fresh hit test at the mouse position supplies the series and point index used below,
        ' while the checks use the result already carried in e.
        Dim result = Me.PChart1.HitTest(e.X, e.Y)

        If IsNothing(e.HitTestResult.ChartArea) = False And e.HitTestResult.ChartElementType = DataVisualization.Charting.ChartElementType.DataPoint Then
            Dim Str As String = ""
            Dim xString As String
            Dim yString As String
            ' Only the first Y value is shown, so charts with several Y values per point display
            ' just YValues(0).
            xString = result.Series.Points(result.PointIndex).XValue.ToString
            yString = result.Series.Points(result.PointIndex).YValues(0).ToString
            Str = "Graph Area : " & result.ChartArea.Name.ToString & vbCrLf & "Graph Series : " & result.Series.Name.ToString & vbCrLf
            Str = Str & "Graph Point : X = " & xString & "   Y = " & yString & vbCrLf
            e.Text = Str
        End If

    End Sub


    ''' <summary>
    ''' Sends the form's client area to the printer in landscape. The output is a capture of the
    ''' visible window, not a separate rendering of any chart or tab.
    ''' </summary>
    Public Sub ToolStripButton1print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1print.Click

        ' Orientation is set on the default page settings before Print, because the page is laid
        ' out when printing starts.
        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True

        PrintForm1.PrintAction = PrintAction.PrintToPrinter
        PrintForm1.Form = Me
        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    ''' <summary>
    ''' Prints the form's client area in landscape with the same settings as the toolbar print
    ''' button. Whatever is on screen is captured, so the designer tab must be the visible tab to
    ''' appear on paper.
    ''' </summary>
    Public Sub Printchemdes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Printchemdes.Click



        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True


        PrintForm1.PrintAction = PrintAction.PrintToPrinter
        PrintForm1.Form = Me


        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub
    ''' <summary>
    ''' Same capture and landscape setting as the designer print, but routed to a print preview
    ''' window instead of the printer.
    ''' </summary>
    Public Sub Printpreviewchemdes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Printpreviewchemdes.Click

        PrintForm1.PrinterSettings.DefaultPageSettings.Landscape = True


        PrintForm1.PrintAction = PrintAction.PrintToPreview
        PrintForm1.Form = Me

        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)

    End Sub
    ''' <summary>
    ''' Stops the Tprosim timer, which halts its ticks but does not reset any state the ticks have
    ''' changed.
    ''' </summary>
    Public Sub ToolStripButton1stop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton1stop.Click
        Tprosim.Stop()
    End Sub
#End Region

#Region "Particular Option Controls"

    ''' <summary>
    ''' Discards the designer selection rectangle and repaints the remaining items on a white
    ''' surface; the items themselves are kept.
    ''' </summary>
    Private Sub btnclearselectionchem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclearselectionchem.Click

        arrchemdesselectgraphics.Clear()
        tabchemdesigner.CreateGraphics.Clear(Color.White)
        drawgrapics("tabchemdesigner")
    End Sub
    ''' <summary>
    ''' Discards the selection rectangle on the process simulation diagram, wipes its panel and
    ''' redraws the lines.
    ''' </summary>
    Private Sub btnclearprosimselbox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclearprosimselbox.Click
        'if user removes selection group box on prosim diagram
        Dim e1 As PaintEventArgs

        Try

            arrselectgraphics.Clear()
            Splitprosim.Panel2.CreateGraphics.Clear(Color.White)
            ' e1 is never assigned, so drawlines receives Nothing for its paint arguments and must
            ' draw without them.
            drawlines(sender, e1)
            ' Reset after the redraw so that other code reading bredraw sees that no further
            ' redraw is pending.
            bredraw = False
        Catch ex As Exception
            ' Failures are passed to programissue together with the handler name, rather than
            ' shown through errordisplay as on the designer tab.
            programissue(ex.Message.ToString, "btnclearprosimselbox_Click")
        End Try

    End Sub
    ''' <summary>
    ''' Forwards to setup_unitset; this handler has no Handles clause, so it runs only if it is
    ''' attached elsewhere.
    ''' </summary>
    Private Sub btnsetunits_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setup_unitset()
    End Sub
    ''' <summary>
    ''' Forwards to clearchemdesign to empty the designer.
    ''' </summary>
    Private Sub ClearScreenToolStripMenuItems1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearScreenToolStripMenuItems1.Click
        clearchemdesign()
    End Sub

    ''' <summary>
    ''' Periodic table handlers: each element label handles both MouseClick and MouseHover, so
    ''' hovering and clicking do the same lookup. Each passes 1, a fixed lowercase element key and
    ''' the label itself to getperiodic_data. The key is a literal and is not derived from the
    ''' control name, so renaming a control does not change which record is fetched.
    ''' </summary>
    Private Sub ne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ne.MouseClick, ne.MouseHover
        getperiodic_data(1, "ne", sender)
    End Sub

    Private Sub ac_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ac.MouseClick, ac.MouseHover
        getperiodic_data(1, "ac", sender)
    End Sub

    Private Sub ag_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ag.MouseClick, ag.MouseHover
        getperiodic_data(1, "ag", sender)
    End Sub

    Private Sub aI_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles aI.MouseClick, aI.MouseHover
        ' The control is named aI, but the key passed is "al".
        getperiodic_data(1, "al", sender)
    End Sub

    Private Sub am_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles am.MouseClick, am.MouseHover
        getperiodic_data(1, "am", sender)
    End Sub

    Private Sub ar_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ar.MouseClick, ar.MouseHover
        getperiodic_data(1, "ar", sender)
    End Sub

    Private Sub as_Renamed_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles as_Renamed.MouseClick, as_Renamed.MouseHover
        getperiodic_data(1, "as", sender)
    End Sub

    Private Sub at_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles at.MouseClick, at.MouseHover
        getperiodic_data(1, "at", sender)
    End Sub

    Private Sub au_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles au.MouseClick, au.MouseHover
        getperiodic_data(1, "au", sender)
    End Sub

    ''' <summary>
    ''' Single-letter symbols use controls prefixed lb (lbb, lbk, lbs, lbsb, lbpsi), but the key is
    ''' still the bare symbol.
    ''' </summary>
    Private Sub lbb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbb.MouseClick, lbb.MouseHover
        getperiodic_data(1, "b", sender)
    End Sub

    Private Sub ba_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ba.MouseClick, ba.MouseHover
        getperiodic_data(1, "ba", sender)
    End Sub

    Private Sub bi_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles bi.MouseClick, bi.MouseHover
        getperiodic_data(1, "bi", sender)
    End Sub

    Private Sub bk_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles bk.MouseClick, bk.MouseHover
        getperiodic_data(1, "bk", sender)
    End Sub

    Private Sub br_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles br.MouseClick, br.MouseHover
        getperiodic_data(1, "br", sender)
    End Sub

    Private Sub c_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles c.MouseClick, c.MouseHover
        getperiodic_data(1, "c", sender)
    End Sub

    Private Sub cd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cd.MouseClick, cd.MouseHover
        getperiodic_data(1, "cd", sender)
    End Sub

    Private Sub cf_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cf.MouseClick, cf.MouseHover
        getperiodic_data(1, "cf", sender)
    End Sub

    Private Sub cl_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cl.MouseClick, cl.MouseHover
        getperiodic_data(1, "cl", sender)
    End Sub

    Private Sub cm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cm.MouseClick, cm.MouseHover
        getperiodic_data(1, "cm", sender)
    End Sub

    Private Sub co_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles co.MouseClick, co.MouseHover
        getperiodic_data(1, "co", sender)
    End Sub

    Private Sub cr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cr.MouseClick, cr.MouseHover
        getperiodic_data(1, "cr", sender)
    End Sub

    Private Sub cs_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cs.MouseClick, cs.MouseHover
        getperiodic_data(1, "cs", sender)
    End Sub

    Private Sub cu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cu.MouseClick, cu.MouseHover
        getperiodic_data(1, "cu", sender)
    End Sub

    Private Sub dy_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles dy.MouseClick, dy.MouseHover
        getperiodic_data(1, "dy", sender)
    End Sub

    Private Sub er_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles er.MouseClick, er.MouseHover
        getperiodic_data(1, "er", sender)
    End Sub

    ''' <summary>
    ''' The control is es1, but the key is "es" without the suffix.
    ''' </summary>
    Private Sub es1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles es1.MouseClick, es1.MouseHover
        getperiodic_data(1, "es", sender)
    End Sub

    Private Sub eu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles eu.MouseClick, eu.MouseHover
        getperiodic_data(1, "eu", sender)
    End Sub

    Private Sub f_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles f.MouseClick, f.MouseHover
        getperiodic_data(1, "f", sender)
    End Sub

    Private Sub fe_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles fe.MouseClick, fe.MouseHover
        getperiodic_data(1, "fe", sender)
    End Sub

    Private Sub fm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles fm.MouseClick, fm.MouseHover
        getperiodic_data(1, "fm", sender)
    End Sub

    Private Sub fr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.MouseClick, fr.MouseHover
        getperiodic_data(1, "fr", sender)
    End Sub

    Private Sub ga_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ga.MouseClick, ga.MouseHover
        getperiodic_data(1, "ga", sender)
    End Sub

    Private Sub gd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles gd.MouseClick, gd.MouseHover
        getperiodic_data(1, "gd", sender)
    End Sub

    Private Sub ge_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ge.MouseClick, ge.MouseHover
        getperiodic_data(1, "ge", sender)
    End Sub

    ''' <summary>
    ''' This handler is wired to the control H, while the key passed is lowercase "h".
    ''' </summary>
    Private Sub h_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles H.MouseClick, H.MouseHover
        getperiodic_data(1, "h", sender)
    End Sub

    Private Sub he_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles he.MouseClick, he.MouseHover
        getperiodic_data(1, "he", sender)
    End Sub

    Private Sub hf_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles hf.MouseClick, hf.MouseHover
        getperiodic_data(1, "hf", sender)
    End Sub

    Private Sub hg_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles hg.MouseClick, hg.MouseHover
        getperiodic_data(1, "hg", sender)
    End Sub

    Private Sub ho_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ho.MouseClick, ho.MouseHover
        getperiodic_data(1, "ho", sender)
    End Sub

    Private Sub In_Renamed_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles In_Renamed.MouseClick, In_Renamed.MouseHover
        ' The only key here with an uppercase letter, "In"; any lookup in getperiodic_data that is
        ' case-sensitive will treat it differently from the others.
        getperiodic_data(1, "In", sender)
    End Sub

    Private Sub ir_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ir.MouseClick, ir.MouseHover
        getperiodic_data(1, "ir", sender)
    End Sub

    Private Sub lbk_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbk.MouseClick, lbk.MouseHover
        getperiodic_data(1, "k", sender)
    End Sub

    Private Sub kr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles kr.MouseClick, kr.MouseHover
        getperiodic_data(1, "kr", sender)
    End Sub

    Private Sub l_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles l.MouseClick, l.MouseHover
        ' The control l passes the key "i", not "l".
        getperiodic_data(1, "i", sender)
    End Sub

    Private Sub la_Renamed_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles la.MouseClick, la.MouseHover
        getperiodic_data(1, "la", sender)
    End Sub

    Private Sub li_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles li.MouseClick, li.MouseHover
        getperiodic_data(1, "li", sender)
    End Sub

    Private Sub lr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lr.MouseClick, lr.MouseHover
        getperiodic_data(1, "lr", sender)
    End Sub

    Private Sub lu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lu.MouseClick, lu.MouseHover
        getperiodic_data(1, "lu", sender)
    End Sub

    Private Sub ca_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ca.MouseClick, ca.MouseHover
        getperiodic_data(1, "ca", sender)
    End Sub

    Private Sub md_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles md.MouseClick, md.MouseHover
        getperiodic_data(1, "md", sender)
    End Sub

    Private Sub mg_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mg.MouseClick, mg.MouseHover
        getperiodic_data(1, "mg", sender)
    End Sub

    Private Sub mn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mn.MouseClick, mn.MouseHover
        getperiodic_data(1, "mn", sender)
    End Sub

    Private Sub mo_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mo.MouseClick, mo.MouseHover
        getperiodic_data(1, "mo", sender)
    End Sub

    Private Sub n_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles n.MouseClick, n.MouseHover
        getperiodic_data(1, "n", sender)
    End Sub

    Private Sub na_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles na.MouseClick, na.MouseHover
        getperiodic_data(1, "na", sender)
    End Sub

    ''' <summary>
    ''' The handler is wired to the control Nd, while the key passed is lowercase "nd".
    ''' </summary>
    Private Sub nd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nd.MouseClick, Nd.MouseHover
        getperiodic_data(1, "nd", sender)
    End Sub

    Private Sub nb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles nb.MouseClick, nb.MouseHover
        getperiodic_data(1, "nb", sender)
    End Sub

    Private Sub ni_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ni.MouseClick, ni.MouseHover
        getperiodic_data(1, "ni", sender)
    End Sub

    Private Sub no_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles no.MouseClick, no.MouseHover
        getperiodic_data(1, "no", sender)
    End Sub

    Private Sub np_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles np.MouseClick, np.MouseHover
        getperiodic_data(1, "np", sender)
    End Sub

    Private Sub o_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles o.MouseClick, o.MouseHover
        getperiodic_data(1, "o", sender)
    End Sub

    Private Sub os_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles os.MouseClick, os.MouseHover
        getperiodic_data(1, "os", sender)
    End Sub

    Private Sub pa_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pa.MouseClick, pa.MouseHover
        getperiodic_data(1, "pa", sender)
    End Sub

    Private Sub p_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles p.MouseClick, p.MouseHover
        getperiodic_data(1, "p", sender)
    End Sub

    Private Sub pd_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pd.MouseClick, pd.MouseHover
        getperiodic_data(1, "pd", sender)
    End Sub

    Private Sub pb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb.MouseClick, pb.MouseHover
        getperiodic_data(1, "pb", sender)
    End Sub

    Private Sub po_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles po.MouseClick, po.MouseHover
        getperiodic_data(1, "po", sender)
    End Sub

    Private Sub pm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pm.MouseClick, pm.MouseHover
        getperiodic_data(1, "pm", sender)
    End Sub

    Private Sub pr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pr.MouseClick, pr.MouseHover
        getperiodic_data(1, "pr", sender)
    End Sub

    Private Sub pt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pt.MouseClick, pt.MouseHover
        getperiodic_data(1, "pt", sender)
    End Sub

    Private Sub pu_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pu.MouseClick, pu.MouseHover
        getperiodic_data(1, "pu", sender)
    End Sub

    Private Sub ra_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ra.MouseClick, ra.MouseHover
        getperiodic_data(1, "ra", sender)
    End Sub

    Private Sub rb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb.MouseClick, rb.MouseHover
        getperiodic_data(1, "rb", sender)
    End Sub

    Private Sub re_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles re.MouseClick, re.MouseHover
        getperiodic_data(1, "re", sender)
    End Sub

    Private Sub rh_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rh.MouseClick, rh.MouseHover
        getperiodic_data(1, "rh", sender)
    End Sub

    Private Sub rn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rn.MouseClick, rn.MouseHover
        getperiodic_data(1, "rn", sender)
    End Sub

    Private Sub ru_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ru.MouseClick, ru.MouseHover
        getperiodic_data(1, "ru", sender)
    End Sub

    Private Sub lbs_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbs.MouseClick, lbs.MouseHover
        getperiodic_data(1, "s", sender)
    End Sub

    Private Sub lbsb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbsb.MouseClick, lbsb.MouseHover
        getperiodic_data(1, "sb", sender)
    End Sub

    Private Sub sc_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sc.MouseClick, sc.MouseHover
        getperiodic_data(1, "sc", sender)
    End Sub

    Private Sub se_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles se.MouseClick, se.MouseHover
        getperiodic_data(1, "se", sender)
    End Sub

    Private Sub lbpsi_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbpsi.MouseClick, lbpsi.MouseHover
        getperiodic_data(1, "si", sender)
    End Sub

    Private Sub sm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sm.MouseClick, sm.MouseHover
        getperiodic_data(1, "sm", sender)
    End Sub

    Private Sub sn_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sn.MouseClick, sn.MouseHover
        getperiodic_data(1, "sn", sender)
    End Sub

    Private Sub sr_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles sr.MouseClick, sr.MouseHover
        getperiodic_data(1, "sr", sender)
    End Sub

    Private Sub ta_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ta.MouseClick, ta.MouseHover
        getperiodic_data(1, "ta", sender)
    End Sub

    Private Sub tb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb.MouseClick, tb.MouseHover
        getperiodic_data(1, "tb", sender)
    End Sub

    Private Sub tc_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tc.MouseClick, tc.MouseHover
        getperiodic_data(1, "tc", sender)
    End Sub

    Private Sub th_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles th.MouseClick, th.MouseHover
        getperiodic_data(1, "th", sender)
    End Sub

    Private Sub tI_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tI.MouseClick, tI.MouseHover
        ' The control tI passes the key "tl", while ti1 below passes "ti".
        getperiodic_data(1, "tl", sender)
    End Sub

    Private Sub ti1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ti1.MouseClick, ti1.MouseHover
        getperiodic_data(1, "ti", sender)
    End Sub

    Private Sub tm_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles tm.MouseClick, tm.MouseHover
        getperiodic_data(1, "tm", sender)
    End Sub

    Private Sub te_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles te.MouseClick, te.MouseHover
        getperiodic_data(1, "te", sender)
    End Sub

    Private Sub u_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles u.MouseClick, u.MouseHover
        getperiodic_data(1, "u", sender)
    End Sub

    Private Sub une_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles une.MouseClick, une.MouseHover
        ' The control une passes the key "mt", which does not match its name.
        getperiodic_data(1, "mt", sender)
    End Sub


#End Region

End Class
