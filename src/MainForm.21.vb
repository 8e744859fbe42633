' Prints the tab pages, lets labels on the canvas be retyped and dragged, and saves and loads a
' design file of text lines tagged "Item:", "Graphics:" or "Text:". Saving walks grddata and looks
' up each row's control by its name_number key through rtncontrols, then writes the arrgraphics
' entries, then the labels. Loading reads the file line by line and dispatches on the tag: items
' go to selectadditem, which calls createpiccontrol and fills a grid row, and labels go to
' createlabel. The kind counters, ilabelcounter, and the name lists arritems, arrlabelitems and
' arrgraphics are shared state; these routines and deletedisplay keep them in step with the grid
' and the canvas.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' Prints one sheet per call, starting at the tab page in CurrentPrintPage and stacking page
    ''' bitmaps down from the top margin. Before each next tab it checks whether that tab still
    ''' fits; if not, it saves the index and sets HasMorePages so the print system calls again.
    ''' Example: top 100, bottom 1000, tabs 500 high: tab 0 is drawn at 100, yPos becomes 600, and
    ''' 600+500 &gt; 1000, so tab 1 starts the next sheet.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim yPos As Integer
        Dim i As Integer = 0
        Dim bmp As Bitmap
        yPos = e.MarginBounds.Top

        ' The fit test runs only before the next tab, so a tab taller than the margin area is
        ' still drawn alone on its sheet.
        For i = CurrentPrintPage To TabControl1.TabPages.Count - 1
            bmp = New Bitmap(TabControl1.TabPages(i).Width, TabControl1.TabPages(i).Height)
            TabControl1.TabPages(i).DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
            e.Graphics.DrawImage(bmp, New Point(e.MarginBounds.X, yPos))
            yPos = yPos + bmp.Height
            bmp.Dispose()
            bmp = Nothing
            If i < TabControl1.TabPages.Count - 1 Then
                If (yPos + TabControl1.TabPages(i + 1).Height) > e.MarginBounds.Bottom Then
                    CurrentPrintPage = i + 1
                    e.HasMorePages = True
                    Exit Sub
                End If
            End If

        Next
        ' Reached after the last tab, so the next print job starts again from the first tab.
        CurrentPrintPage = 0
    End Sub

    Private Sub TextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Lays txttyping over the clicked control, copies the control's text into it and blanks the
    ''' control. seditctlrname records the control's name so txttyping_KeyPress can write the text
    ''' back. The sender members are late bound.
    ''' </summary>
    Private Sub editlabel(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim sctlname As String

        sctlname = sender.name
        txttyping.Top = sender.top
        txttyping.Left = sender.left
        txttyping.Text = sender.text
        txttyping.Visible = True
        txttyping.ReadOnly = False
        sender.text = ""
        seditctlrname = sender.name

    End Sub

    ''' <summary>
    ''' Sets the drag flag and stores the press point in screen coordinates.
    ''' </summary>
    Private Sub editlabel_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        m_MouseIsDown = True
        StartPoint = sender.PointToScreen(New Point(e.X, e.Y))
    End Sub

    'Moves the control during a drag operation
    Public Sub editlabel_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim topVal As Single
        Dim leftVal As Single
        ' With no button held, the cursor position inside the control is stored as the grab
        ' offset. While a button is held, the control moves by the cursor's distance from that
        ' offset. Example: grabbed at (10,5), cursor now at (15,8): left grows by 5 and top by 3.
        If e.Button = Windows.Forms.MouseButtons.None Then
            m_highcombo2 = e.X
            m_lowcombo2 = e.Y
        Else
            topVal = sender.Top + (e.Y - m_lowcombo2)
            leftVal = sender.Left + (e.X - m_highcombo2)

            ' The move is made only if the whole control stays inside the client area; otherwise
            ' neither axis changes.
            If Not (topVal < 0 Or topVal + sender.Height > ClientSize.Height) Then
                If Not (leftVal < 0 Or leftVal + sender.Width > ClientSize.Width) Then
                    sender.Top = topVal
                    sender.Left = leftVal
                End If
            End If
        End If
    End Sub

    'Drag operation complete (mouse up)
    Private Sub editlabel_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)

        Try
            m_MouseIsDown = False
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Enter (13) and Escape (27) both commit the typed text. The target is the first control
    ''' rtncontrols returns for seditctlrname, and the cast expects it to be a Label. Font and
    ''' colour are reset from My.Settings before the text is written back.
    ''' </summary>
    Private Sub txttyping_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txttyping.KeyPress
        Dim sender1() As Control
        If e.KeyChar = Convert.ToChar(13) Or e.KeyChar = Convert.ToChar(27) Then
            Dim lbl As Label
            sender1 = rtncontrols(seditctlrname, "tabprosim")
            lbl = DirectCast(sender1(0), Label)
            lbl.Font = My.Settings.fontprosim
            lbl.ForeColor = My.Settings.colourprosimtext
            sender1(0).Text = txttyping.Text
            txttyping.Visible = False
            txttyping.ReadOnly = True
        End If
    End Sub


    Private Sub txttyping_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles txttyping.MouseEnter

    End Sub


    Private Sub txttyping_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles txttyping.MouseLeave

    End Sub

    Private Sub txttyping_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txttyping.TextChanged

    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid from raising its own error dialog for bad cell values.
    ''' </summary>
    Private Sub grddata_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles grddata.DataError
        Try
        Catch ex As Exception
            errordisplay("sender : " + sender.name.ToString() + "  error : " + ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Stores the chosen font and colour in currentfont and currentcolour only when the dialog
    ''' closes with OK.
    ''' </summary>
    Private Sub ToolStripButton2colourdialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim fdialog As FontDialog
        fdialog = New FontDialog
        fdialog.ShowColor = True
        fdialog.ShowApply = True
        fdialog.ShowEffects = True
        fdialog.ShowHelp = True

        If fdialog.ShowDialog = DialogResult.OK Then
            currentfont = fdialog.Font
            currentcolour = fdialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Writes one "Item:" line per grid row that has a control on the canvas, then one "Graphics:"
    ''' line per arrgraphics entry, then one "Text:" line per label found. Fields are joined with
    ''' "|^|".
    ''' </summary>
    Public Sub ToolStripButton1savedesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1savedesign.Click
        Dim objwriter As System.IO.StreamWriter = Nothing
        Dim srtdatafiles As System.Windows.Forms.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Dim arrgridsave As ArrayList
        Dim arrgriddata As ArrayList
        Dim irowcnt As Integer
        Dim stextwrite As String = ""
        Dim sgraphicsdata As String = ""
        ' This converter turns a Font into a string here, and createlabel turns that string back
        ' into a Font.
        Dim tlpx As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        ' seditctlrname is reused below as the name_number key of each row.
        seditctlrname = ""
        Dim icounterlabels As Integer
        Dim rows As Integer
        Dim sctlrcollection() As Control
        arrgridsave = New ArrayList
        arrgriddata = New ArrayList

        icounterlabels = 0
        rows = 0
        srtdatafiles.InitialDirectory = Application.StartupPath + "\examples"
        srtdatafiles.Title = "Save Design File"
        srtdatafiles.CheckFileExists = False
        srtdatafiles.CheckPathExists = True
        srtdatafiles.DefaultExt = "pro"
        srtdatafiles.Filter = "Data Files (*.pro)|*.pro"
        srtdatafiles.FilterIndex = 2
        srtdatafiles.RestoreDirectory = True
        srtdatafiles.OverwritePrompt = True
        Try
            If srtdatafiles.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                objwriter = New System.IO.StreamWriter(srtdatafiles.FileName, False)
                'loop throught the item datagridview during save
                With grddata
                    For rows = 0 To .Rows.Count - 1
                        ' Rows lacking a name or a number are skipped, including the grid's empty
                        ' new-row line.
                        If Not (IsNothing(.Rows(rows).Cells("colitemname").Value)) And Not (IsNothing(.Rows(rows).Cells("colitemnumber").Value)) Then
                            ' The key joins name and number, for example "pump" and "3" give
                            ' "pump_3", the same name createpiccontrol gives the picture.
                            seditctlrname = (.Rows(rows).Cells("colitemname").Value.ToString + "_" + (.Rows(rows).Cells("colitemnumber").Value.ToString))
                            sctlrcollection = rtncontrols(seditctlrname, "tabprosim")
                            If Not sctlrcollection.Length <= 0 Then
                                Dim itop, ileft, iheight, iwidth As Integer
                                itop = sctlrcollection(0).Top
                                ileft = sctlrcollection(0).Left
                                iheight = sctlrcollection(0).Height
                                iwidth = sctlrcollection(0).Width

                                ' Each value from getsaveitemdata is written followed by the
                                ' separator.
                                arrgridsave = getsaveitemdata(rows, False, arrgriddata)
                                For k = 0 To arrgridsave.Count - 1

                                    stextwrite = stextwrite & arrgridsave.Item(k) & "|^|"

                                Next
                                ' Layout: Item:, key, row values, top, left, height, width.
                                ' selectadditem splits this line with empty entries dropped and
                                ' reads top and left at positions 34 and 35, so those positions
                                ' hold only while 34 non-empty entries come before top.
                                stextwrite = "Item:" & "|^|" & seditctlrname & "|^|" & stextwrite & itop & "|^|" & ileft & "|^|" & iheight & "|^|" & iwidth
                                objwriter.WriteLine(stextwrite)
                                stextwrite = ""
                            End If

                        End If
                    Next
                    ' Each entry is written unchanged after its prefix; loading strips the same
                    ' prefix, so entries round-trip.
                    For Each sgraphicsdata In arrgraphics
                        sgraphicsdata = "Graphics:" + "|^|" + sgraphicsdata

                        objwriter.WriteLine(sgraphicsdata)

                    Next
                    stextwrite = ""

                    ' Labels are looked up by name, from label_0 through label_ilabelcounter.
                    ' Numbers with no matching control are skipped. createlabel keeps the counter
                    ' above every number it has created or loaded, so every existing label is
                    ' reached.
                    For icounterlabels = 0 To ilabelcounter
                        sctlrcollection = rtncontrols("label_" + icounterlabels.ToString, "tabprosim")
                        If Not sctlrcollection.Length <= 0 Then

                            ' Text layout: tag, name, text, font, top, left, ARGB colour, height,
                            ' width. createlabel reads them back at positions 1 to 8.
                            stextwrite = "Text:" + "|^|" + sctlrcollection(0).Name
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).Text
                            stextwrite = stextwrite + "|^|" + tlpx.ConvertToString(sctlrcollection(0).Font)
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).Top.ToString
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).Left.ToString
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).ForeColor.ToArgb().ToString
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).Height.ToString
                            stextwrite = stextwrite + "|^|" + sctlrcollection(0).Width.ToString

                            objwriter.WriteLine(stextwrite)
                            stextwrite = ""

                        End If
                    Next
                End With
                objwriter.Close()

            End If
        Catch Ex As Exception
            errordisplay("Error in saving file : " + Ex.Message.ToString())
        Finally
            ' Closes the writer when an exception was thrown after it was opened.
            If Not IsNothing(objwriter) Then objwriter.Close()
        End Try
    End Sub 'save a design
    ''' <summary>
    ''' Adds the file's contents to whatever is already on the canvas, because nothing is cleared
    ''' first. Loaded items keep their saved numbers, and the kind counters move past them.
    ''' </summary>
    Public Sub ToolStripButton2OpenDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2OpenDesign.Click
        Dim seldiag As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Dim streaminput As System.IO.Stream = Nothing
        Dim srtdata As System.IO.StreamReader
        Dim itemdata As String()
        Dim strtext As String = ""
        Dim rowindex As Integer
        seldiag.InitialDirectory = Application.StartupPath + "\examples"
        seldiag.Filter = "Data files (*.pro)|*.pro|All files (*.*)|*.*"
        seldiag.FilterIndex = 1
        seldiag.RestoreDirectory = True
        If seldiag.ShowDialog = DialogResult.OK Then

            Try

                streaminput = seldiag.OpenFile()
                srtdata = New System.IO.StreamReader(streaminput)
                If Not IsNothing(srtdata) Then
                    strtext = srtdata.ReadLine
                    Do While Not strtext Is Nothing
                        ' Lines of four characters or fewer, such as blank lines, are ignored.
                        If strtext.Length > 4 Then
                            ' Empty fields are kept. For example, a label with blank text keeps
                            ' every later index in place.
                            itemdata = strtext.Split(stringSeparators, StringSplitOptions.None)
                            Select Case itemdata(0)
                                Case "Item:"
                                    ' The row index is taken before Rows.Add. With only one row
                                    ' present it is 0; otherwise it is the last visible row, the
                                    ' new-row line that Rows.Add puts the row in place of. (The last
                                    ' displayed row is another one once the grid has scrolled, and
                                    ' Mono marks none displayed.)
                                    If grddata.Rows.Count = 1 Then
                                        rowindex = 0
                                        grddata.Rows.Add()
                                    Else
                                        rowindex = grddata.Rows.GetLastRow(DataGridViewElementStates.Visible)
                                        grddata.Rows.Add()
                                    End If

                                    ' Passes the saved key, for example "pump_3", together with
                                    ' the whole line; selectadditem splits the line again itself.
                                    selectadditem(rowindex, 0, True, itemdata(1), strtext)
                                Case "Graphics:"
                                    ' The prefix is 12 characters: "Graphics:" (9) plus the
                                    ' 3-character separator.
                                    arrgraphics.Add(strtext.Substring(12, strtext.Length - 12))
                                Case "Text:"
                                    ' Receives the split fields with empties kept, so the
                                    ' positions match the save layout.
                                    createlabel(True, itemdata)

                            End Select
                        End If

                        strtext = srtdata.ReadLine
                    Loop
                    srtdata.Close()
                End If
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
                ' Check the inner exception object if needed.
            Finally
                If Not IsNothing(streaminput) Then streaminput.Close() ' Check this again, since we need to make sure we didn't throw before.
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Creates the picture for one item and links row irow to it. A new item (bload False) gets a
    ''' fresh number and default cell values. A loaded item (bload True) takes its cells, position
    ''' and size from the saved line strdata.
    ''' </summary>
    Public Sub selectadditem(ByVal irow As Integer, ByVal icolumn As Integer, ByVal bload As Boolean, ByVal scontrolname As String, ByVal strdata As String)
        Dim picids As String = ""
        Dim sitemnumber As String = ""
        Dim sselected As String = ""

        Dim sctlrcollection() As Control
        Dim itemdata() As String = Nothing
        Dim stext() As String
        Dim iarr As Integer = 0

        With grddata
            If bload Then
                sselected = scontrolname
                ' Unlike the open routine, this split drops empty entries, so the fixed positions
                ' 34 to 37 below count non-empty fields only.
                itemdata = strdata.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
            Else
                sselected = scontrolname
            End If

            ' picids and sitemnumber come back ByRef, for example "pump_3" and "3".
            createpiccontrol(picids, sitemnumber, sselected, bload)
            ' stext(0) is the kind part of the key, for example "pump", and turnonoffitems
            ' receives it.
            stext = picids.Split("_")
            ' The new key goes to setcomboboxes for each of the six item-reference columns of this
            ' row.
            setcomboboxes(irow, icolumn, "coliteminput", picids)
            setcomboboxes(irow, icolumn, "colitemoutput1", picids)
            setcomboboxes(irow, icolumn, "colitemoutput2", picids)
            setcomboboxes(irow, icolumn, "coltanknumber", picids)
            setcomboboxes(irow, icolumn, "colItemInput1", picids)
            setcomboboxes(irow, icolumn, "colcrtlvalveno", picids)

            ' Defaults for a new item. The number cell receives the counter value chosen in
            ' createpiccontrol.
            If Not bload Then
                .Rows(irow).Cells("colitemnumber").Value = sitemnumber
                .Rows(irow).Cells("coltxtmanualvalue").Value = "100"
                .Rows(irow).Cells("colmanual").Value = False
                .Rows(irow).Cells("collevel").Value = False
                .Rows(irow).Cells("coltime").Value = False
                .Rows(irow).Cells("colcrtlvalve").Value = False
                .Rows(irow).Cells("coltimetxt").Value = "0"
                .Rows(irow).Cells("colvesselvolume").Value = "0"
                .Rows(irow).Cells("colvesselperoverfill").Value = "100"
                .Rows(irow).Cells("colvessflowoutpercent").Value = "1"
                ' dont use this 
                .Rows(irow).Cells("colopenpercent").Value = "100"
                .Rows(irow).Cells("colproport").Value = False
                ' ends here
                .Rows(irow).Cells("colhlevel").Value = False
                .Rows(irow).Cells("collowlevel").Value = False
                .Rows(irow).Cells("colhighpercentage").Value = "0"
                .Rows(irow).Cells("colouthighpercent").Value = "100"
                .Rows(irow).Cells("Collowpercentage").Value = "0"
                .Rows(irow).Cells("Coloutlowpercent").Value = "100"
                .Rows(irow).Cells("colflowin").Value = "0"
                .Rows(irow).Cells("colflowin1").Value = "0"
                .Rows(irow).Cells("colflowout").Value = "0"
                .Rows(irow).Cells("colflowout1").Value = "0"
                .Rows(irow).Cells("coltotvolume").Value = "0"
                .Rows(irow).Cells("colpervolume").Value = "0"
                .Rows(irow).Cells("coltxttimeopenper").Value = "100"
            Else
                Dim sarrdata() As String
                ' Only entries written as column|value are applied, by column name; for example
                ' "colflowin|0" sets colflowin to "0". Entries without a pipe, such as the tag and
                ' the coordinates, are skipped.
                For iarr = 0 To itemdata.Length - 1
                    If itemdata(iarr).Contains("|") Then
                        sarrdata = itemdata(iarr).Split("|")
                        .Rows(irow).Cells(sarrdata(0)).Value = sarrdata(1)
                    End If

                Next
                sctlrcollection = rtncontrols(picids, "tabprosim")
                ' Top and left are read from positions 34 and 35 and converted implicitly from
                ' string to integer.
                sctlrcollection(0).Top = itemdata(34)
                sctlrcollection(0).Left = itemdata(35)
                ' Height and width are applied only when the line carries them; otherwise the
                ' picture keeps its default size.
                If itemdata.Length > 36 Then
                    sctlrcollection(0).Height = itemdata(36)
                    sctlrcollection(0).Width = itemdata(37)
                End If


            End If
            ' Runs for both new and loaded rows, after the cells are set.
            turnonoffitems(stext(0), irow)

        End With
    End Sub

    ''' <summary>
    ''' Creates one label on the canvas. A loaded label takes its name, text, font, position, colour
    ''' and size from the split "Text:" line. A new label is named label_ with the current
    ''' ilabelcounter, says "Label" and uses the fonts and colours from settings.
    ''' </summary>
    Public Sub createlabel(ByVal bload As Boolean, ByVal stextdata As String())
        Dim labeldynamic1 As System.Windows.Forms.Label = New System.Windows.Forms.Label
        Dim tabonprosim1 As System.Windows.Forms.TabControl = New System.Windows.Forms.TabControl
        Dim arritems As ArrayList = New ArrayList
        Dim pts As Point
        Dim sctlrsplitres() As String
        Dim lblfont As Font
        Try
            Dim tlpx As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
            Dim pidsl As String = ""
            Dim txt As String = ""
            Dim lblcolor As Color
            ' New labels start at (100,200); a loaded label replaces this with its saved place.
            pts = New Point(100, 200)
            If bload Then
                pidsl = stextdata(1)
                txt = stextdata(2)
                ' Point takes x first, so left (position 5) comes before top (position 4).
                pts = New Point(stextdata(5), stextdata(4))
                lblfont = CType(tlpx.ConvertFromString(stextdata(3)), Font)

                ' An ARGB of 0 leaves the label's default ForeColor.
                If IsNumeric(stextdata(6)) Then
                    If stextdata(6) <> 0 Then
                        labeldynamic1.ForeColor = Color.FromArgb(stextdata(6))
                    End If
                End If
                ' Height and width apply only when the line carries them.
                If stextdata.Length > 7 Then
                    labeldynamic1.Height = stextdata(7)
                    labeldynamic1.Width = stextdata(8)
                End If


            Else
                pidsl = "label_" + ilabelcounter.ToString
                txt = "Label"
                ' lblcolor is set only for new labels. Loaded labels assign the default Color,
                ' which Windows Forms treats as empty, so they take the parent's background.
                lblcolor = Color.White
                lblfont = My.Settings.fontprosim
                labeldynamic1.ForeColor = My.Settings.colourprosimtext
            End If


            labeldynamic1.Name = pidsl
            labeldynamic1.BackColor = lblcolor
            labeldynamic1.Location = pts
            labeldynamic1.Text = txt
            labeldynamic1.Font = lblfont

            Splitprosim.Panel2.Controls.Add(labeldynamic1)
            AddHandler labeldynamic1.MouseDoubleClick, AddressOf showdatacrltlb
            AddHandler labeldynamic1.MouseDown, AddressOf PictureBox1lb_MouseDown
            AddHandler labeldynamic1.DragEnter, AddressOf PictureBox2lb_DragEnter
            AddHandler labeldynamic1.DragDrop, AddressOf PictureBox2lb_DragDrop
            AddHandler labeldynamic1.MouseMove, AddressOf PictureBox1lb_MouseMove
            AddHandler labeldynamic1.MouseUp, AddressOf PictureBox1lb_MouseUp
            AddHandler labeldynamic1.Paint, AddressOf Piccontrollb_Paint
            AddHandler labeldynamic1.MouseLeave, AddressOf PicBoxlb_MouseLeave
            AddHandler labeldynamic1.MouseClick, AddressOf PicBoxlb_MouseClick

            labeldynamic1.AllowDrop = True
            ' arrlabelitems lets deletedisplay find and remove labels by name.
            arrlabelitems.Add(labeldynamic1.Name)


            ' Loading label_4 with the counter at 1 gives 1+1+4 = 6. The counter therefore always
            ' ends above the loaded number, and later labels get new names.
            If bload Then
                sctlrsplitres = pidsl.Split("_")
                ilabelcounter = ilabelcounter + 1 + sctlrsplitres(1)
            Else
                ilabelcounter = ilabelcounter + 1
            End If
        Catch Ex As Exception
            errordisplay("Error in creating label : " + Ex.Message.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Runs after the user deletes a grid row. The row's first two cells form the key, for example
    ''' "vessel_2". The key is removed from arritems and passed to setcomboboxes for every remaining
    ''' row, then the matching picture is removed from the canvas.
    ''' </summary>
    Private Sub grddata_UserDeletedRow(ByVal sender As Object, ByVal e As DataGridViewRowEventArgs) Handles grddata.UserDeletedRow

        Dim sctlcoll As String = ""
        Dim icrtlvlcount As Integer = 0
        Dim i As Integer = 0

        If Not IsNothing(e.Row.Cells(0).Value) And Not IsNothing(e.Row.Cells(1).Value) Then

            sctlcoll = e.Row.Cells(0).Value.ToString + "_" + e.Row.Cells(1).Value.ToString
            arritems.Remove(sctlcoll)
            With grddata
                For i = 0 To .Rows.Count - 1
                    setcomboboxes(i, 0, "coliteminput", sctlcoll)
                    setcomboboxes(i, 0, "colitemoutput1", sctlcoll)
                    setcomboboxes(i, 0, "colitemoutput2", sctlcoll)
                    setcomboboxes(i, 0, "coltanknumber", sctlcoll)
                    setcomboboxes(i, 0, "colItemInput1", sctlcoll)
                    setcomboboxes(i, 0, "colcrtlvalveno", sctlcoll)

                Next

            End With

            ' RemoveByKey does nothing when no control has that name.
            Splitprosim.Panel2.Controls.RemoveByKey(sctlcoll)


        End If


    End Sub

    ''' <summary>
    ''' False removes the items' pictures and keys, zeroes the kind counters and clears the grid,
    ''' but keeps labels and graphics. True also removes all labels and empties arritems,
    ''' arrlabelitems and arrgraphics. In both cases ilabelcounter is left as it is, so new labels
    ''' keep counting up.
    ''' </summary>
    Public Sub deletedisplay(ByVal beverything As Boolean)
        Dim sctlrkey As String = ""
        Dim arrstrings As New ArrayList
        Dim icrtlvlcount As Integer = 0
        Dim i As Integer = 0
        Dim sstrdata As String = ""

        Try

            With grddata
                If beverything = False Then
                    'delete the items in the grid

                    For i = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(i).Cells(0).Value) And Not IsNothing(.Rows(i).Cells(1).Value) Then
                            sctlrkey = .Rows(i).Cells(0).Value.ToString + "_" + .Rows(i).Cells(1).Value.ToString

                            Splitprosim.Panel2.Controls.RemoveByKey(sctlrkey)
                            arritems.Remove(sctlrkey)
                        End If
                    Next

                    ' With the counters at 0, the next new item of each kind is numbered 1.
                    cltrpumpcounter = 0
                    cltrvesselcounter = 0
                    cltrflowmetercounter = 0
                    clt2waycounter = 0
                    cltr3waycounter = 0
                    .Rows.Clear()
                Else
                    'delete everything
                    For i = 0 To .Rows.Count - 1
                        If Not IsNothing(.Rows(i).Cells(0).Value) And Not IsNothing(.Rows(i).Cells(1).Value) Then
                            sctlrkey = .Rows(i).Cells(0).Value.ToString + "_" + .Rows(i).Cells(1).Value.ToString
                            Splitprosim.Panel2.Controls.RemoveByKey(sctlrkey)
                        End If
                    Next

                    For Each sstrdata In arrlabelitems
                        Splitprosim.Panel2.Controls.RemoveByKey(sstrdata)
                    Next
                    arritems.Clear()
                    arrlabelitems.Clear()
                    arrgraphics.Clear()
                    cltrpumpcounter = 0
                    cltrvesselcounter = 0
                    cltrflowmetercounter = 0
                    clt2waycounter = 0
                    cltr3waycounter = 0
                    .Rows.Clear()

                End If
            End With
        Catch ex As Exception
            errordisplay("Error in deleting display : " + ex.Message.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Clears items, labels and graphics together.
    ''' </summary>
    Public Sub ToolStripButton2cleareverything_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2cleareverything.Click
        deletedisplay(True)
    End Sub



    ''' <summary>
    ''' Index of the tab page that starts the next printed sheet; PrintPage resets it to 0 after the
    ''' last tab.
    ''' </summary>
    Private CurrentPrintPage As Integer = 0
    ''' <summary>
    ''' Set on press and cleared on release of an edited label.
    ''' </summary>
    Private m_MouseIsDown As Boolean
    ''' <summary>
    ''' Press point in screen coordinates.
    ''' </summary>
    Private StartPoint As Point
    ''' <summary>
    ''' X of the grab offset inside the dragged control, stored while no button is held.
    ''' </summary>
    Private m_highcombo2 As Integer
    ''' <summary>
    ''' Y of the grab offset, paired with m_highcombo2.
    ''' </summary>
    Private m_lowcombo2 As Integer

    ''' <summary>
    ''' Puts one item on the Prosim canvas as a picture named name_number, the key the grid, the
    ''' combo lists, the run and the design file use. A new item of kind sselected takes the next
    ''' number of its kind. A loaded item comes as its saved name_number and keeps that number; its
    ''' kind's counter moves past it, so later items do not take the same name.
    ''' </summary>
    Public Sub createpiccontrol(ByRef picids As String, ByRef sitemnumber As String, ByVal sselected As String, ByVal bload As Boolean)
        Dim Piccontrol As New PictureBox
        Dim stemp() As String
        Dim icounter As Integer
        If bload Then
            ' A saved key such as "pump_3" splits into kind "pump" and number "3". The kind must
            ' appear before the first underscore, since only stemp(0) and stemp(1) are used.
            stemp = sselected.Split("_")
            sselected = stemp(0)
            sitemnumber = stemp(1)
        End If
        ' Val("") is 0, so a new item takes the counter plus one.
        Select Case sselected.ToLower
            Case "pump"
                ' Example: counter at 2 and loading pump_5 gives Max(3,5) = 5, so the next new
                ' pump is 6. Loading pump_1 with the counter at 2 gives 3, while the name stays
                ' pump_1. A kind not listed here leaves every counter unchanged and icounter at 0.
                cltrpumpcounter = Math.Max(cltrpumpcounter + 1, Val(sitemnumber))
                icounter = cltrpumpcounter
            Case "vessel"
                cltrvesselcounter = Math.Max(cltrvesselcounter + 1, Val(sitemnumber))
                icounter = cltrvesselcounter
            Case "flowmeter"
                cltrflowmetercounter = Math.Max(cltrflowmetercounter + 1, Val(sitemnumber))
                icounter = cltrflowmetercounter
            Case "two way valve"
                clt2waycounter = Math.Max(clt2waycounter + 1, Val(sitemnumber))
                icounter = clt2waycounter
            Case "three way valve"
                cltr3waycounter = Math.Max(cltr3waycounter + 1, Val(sitemnumber))
                icounter = cltr3waycounter
        End Select
        ' A loaded item keeps its saved number text; only a new item takes the counter.
        If Not bload Then sitemnumber = icounter.ToString
        picids = sselected & "_" & sitemnumber

        ' New items are set side by side; a loaded one is moved to its saved place by the caller.
        Piccontrol.Name = picids
        ' Example: with two items already listed, the new picture goes to (300,100).
        Piccontrol.Location = New System.Drawing.Point(100 * (arritems.Count + 1), 100)
        ' Read through File, which takes the program's Windows paths here, as the designer does.
        Piccontrol.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(Application.StartupPath & "\image\" & sselected.ToLower & ".gif")))
        Piccontrol.SizeMode = PictureBoxSizeMode.StretchImage
        Splitprosim.Panel2.Controls.Add(Piccontrol)

        AddHandler Piccontrol.MouseDoubleClick, AddressOf showdatacrlt
        AddHandler Piccontrol.MouseDown, AddressOf PictureBox1_MouseDown
        AddHandler Piccontrol.DragEnter, AddressOf PictureBox2_DragEnter
        AddHandler Piccontrol.DragDrop, AddressOf PictureBox2_DragDrop
        AddHandler Piccontrol.MouseMove, AddressOf PictureBox1_MouseMove
        AddHandler Piccontrol.MouseUp, AddressOf PictureBox1_MouseUp
        AddHandler Piccontrol.MouseHover, AddressOf PictureBox1_Showtext
        AddHandler Piccontrol.Paint, AddressOf Piccontrol_Paint
        AddHandler Piccontrol.MouseLeave, AddressOf PicBox_MouseLeave
        Piccontrol.AllowDrop = True
        ' The combo lists of the grid offer the names in arritems.
        arritems.Add(picids)
    End Sub
End Class 'main form
