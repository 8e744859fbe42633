' Builds a chemistry design on the "tabchemdesigner" tab out of picture boxes and labels, saves it
' to a text file and loads it back, and lets the user move and resize the pictures with the mouse.
' Loading reads the file one line at a time. "Item:" lines become pictures through
' createpiccontrolchemdes, "Graphics:" lines are kept in arrchemdesgcitem, and "Text:" lines go to
' createchemdeslabel. Saving writes the same three kinds of line from arrchemdesitem,
' arrchemdesgcitem and arrlabelchemdesitems. The Structures, Compounds, Symbols and Image menus
' fill themselves from "name^path" text files, and their item clicks create pictures. The picture
' mouse handlers share form-level fields: MouseDown sets them, MouseMove reads them and MouseUp
' clears them.
Imports tom.library.Graphic_Layers
Imports tom.library.Graphic_Items
Imports tom.library.extensions
Imports System.IO
Imports System.Windows.Forms
Imports System
Imports WindowsApplication4.Modlabel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    ''' <summary>
    ''' The tab page that hosts every designer picture and label; the save and its lookups reach it
    ''' by the name "tabchemdesigner".
    ''' </summary>
    Friend WithEvents tabchemdesigner As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Its Click and MouseHover events both run StructuresToolStripMenuItem_Click, which fills the
    ''' drop-down the first time.
    ''' </summary>
    Friend WithEvents StructuresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "CHEMDESIGNER"
    '*************************************************
    '*****************Chem designer******************
    '*************************************************
    Sub ToolStripButton3chemopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3chemopen.Click
        ' They stay 0 when an Item line carries no size fields, and createpiccontrolchemdes then
        ' leaves the control at its default size.
        Dim srlheight, srlwidth As Int32
        Dim myStream As Stream = Nothing
        Dim sRead As StreamReader
        Dim openFileDialog1 As New OpenFileDialog
        Dim arrdata() As String
        Dim sline As String = ""
        srlheight = 0
        srlwidth = 0
        ' The dialog starts in the examples folder under the program's start-up folder, the same
        ' folder the save dialog opens in.
        openFileDialog1.InitialDirectory = Application.StartupPath & "\examples"
        openFileDialog1.Filter = "Data files (*.des)|*.des|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                myStream = openFileDialog1.OpenFile()
                sRead = New StreamReader(myStream)
                If Not IsNothing(sRead) Then
                    sline = sRead.ReadLine()
                    ' The loop has no exit condition of its own; it leaves only through Exit Do
                    ' when ReadLine returns Nothing at the end of the stream.
                    Do
                        If Not sline Is Nothing Then
                            ' Lines of four characters or fewer are skipped, so blank lines never
                            ' reach the Select Case; the shortest tag, "Item:", is five.
                            If sline.Length > 4 Then
                                ' The save writes fields joined by "|^|". When stringSeparators
                                ' splits on that, arrdata(1) is "name^path", arrdata(4) and (5)
                                ' are top and left, and arrdata(6) and (7) are height and width.
                                arrdata = sline.Split(stringSeparators, StringSplitOptions.None)
                                Select Case arrdata(0)
                                    Case "Item:"
                                        seditctlrname = arrdata(1)
                                        If arrdata.Length > 6 Then
                                            ' The text is converted to Int32. A non-numeric field
                                            ' throws, and the Catch below stops the load, leaving
                                            ' the pictures already created on the tab.
                                            srlheight = arrdata(6)
                                            srlwidth = arrdata(7)
                                        End If
                                        ' False tells createpiccontrolchemdes to use the path
                                        ' exactly as stored, because the save writes each
                                        ' picture's resolved ImageLocation.
                                        bprogrampic = False
                                        ' bload True keeps the stored name and position; the two
                                        ' position strings are converted to Integer for itop and
                                        ' ileft.
                                        createpiccontrolchemdes(seditctlrname, True, arrdata(4), arrdata(5), srlheight, srlwidth)
                                    Case "Graphics:"
                                        ' Skips the 12 characters of "Graphics:|^|", the prefix
                                        ' the save adds, so the stored entry matches what the save
                                        ' will write again.
                                        arrchemdesgcitem.Add(sline.Substring(12, sline.Length - 12))
                                    Case "Text:"
                                        ' The whole split array goes to createchemdeslabel, which
                                        ' reads the label fields in the order the save writes
                                        ' them.
                                        createchemdeslabel(True, arrdata)
                                End Select
                            End If
                            sline = sRead.ReadLine()
                        Else
                            Exit Do
                        End If
                    Loop Until False
                    sRead.Close()
                End If
            Catch Ex As Exception
                ' Any failure ends the load at that line; pictures and labels created from earlier
                ' lines stay on the tab.
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally
                ' The StreamReader wraps this stream, so closing it here also covers the case
                ' where reading threw before sRead.Close ran.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If


    End Sub
    ''' <summary>
    ''' snamecreate has the form "name^path". For a new item (bload False) the name gets a "_" and
    ''' count suffix and the picture is placed at (100,200); for example "ring^app\ring.png" with
    ''' three items already present becomes "ring_4". For a loaded item the stored name, position
    ''' and size are used.
    ''' </summary>
    Public Sub createpiccontrolchemdes(ByVal snamecreate As String, ByVal bload As Boolean, ByVal itop As Integer, ByVal ileft As Integer, ByVal iheight As Integer, ByVal iwidth As Integer)
        Dim Piccontrol As New PictureBox
        Dim stemp As String
        Dim arritems() As String
        arritems = snamecreate.Split("^")
        If bload Then
            Piccontrol.Name = arritems(0)
            Piccontrol.Location = New System.Drawing.Point(ileft, itop)
            ' A size is applied only when both values are positive, so the zero height and width
            ' that new items pass in keep the default size.
            If iheight > 0 And iwidth > 0 Then
                Piccontrol.Height = iheight
                Piccontrol.Width = iwidth
            End If
        Else
            ' The suffix is the current length of arrchemdesitem plus one; it is read before this
            ' picture is added to that list.
            Piccontrol.Name = arritems(0) & "_" & (arrchemdesitem.Count + 1).ToString
            Piccontrol.Location = New System.Drawing.Point(100, 200)
        End If
        ' The control goes on the tab before its image is read, so the tab holds it even when the
        ' file read below fails.
        tabmain.TabPages("tabchemdesigner").Controls.Add(Piccontrol)
        If bprogrampic Then
            ' Removes every "app\" from the path; the file is then looked for under the image
            ' folder in the start-up folder, so "app\ring.png" resolves to
            ' StartupPath\image\ring.png.
            arritems(1) = arritems(1).Replace("app\", "")
            stemp = Application.StartupPath & "\image\" & arritems(1)
        Else
            ' Loaded pictures and user images both use the stored path unchanged.
            If bload Then
                stemp = arritems(1)
            Else
                stemp = arritems(1)
            End If
        End If
        ' If the file cannot be read, FromFile throws after the control is already on the tab but
        ' before its name reaches arrchemdesitem. That control then has no handlers and is not
        ' saved. The file is read through File, which takes the program's Windows paths here.
        Piccontrol.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(stemp)))
        ' The save writes ImageLocation back as the path, so the resolved full path is what a
        ' loaded design reuses.
        Piccontrol.ImageLocation = stemp
        ' StretchImage scales the image to the box, so resizing by the handles also resizes the
        ' picture.
        Piccontrol.SizeMode = PictureBoxSizeMode.StretchImage

        ' These are the same mouse and drag handlers for every picture, so all of them share the
        ' form-level press and handle state.
        AddHandler Piccontrol.MouseDoubleClick, AddressOf chemdescrlt
        AddHandler Piccontrol.MouseDown, AddressOf PictureBox1_MouseDown
        AddHandler Piccontrol.DragEnter, AddressOf PictureBox2_DragEnter
        AddHandler Piccontrol.DragDrop, AddressOf PictureBox2_DragDrop
        AddHandler Piccontrol.MouseMove, AddressOf PictureBox1_MouseMove
        AddHandler Piccontrol.MouseUp, AddressOf PictureBox1_MouseUp
        AddHandler Piccontrol.MouseHover, AddressOf PicchemdesBox1_Showtext
        AddHandler Piccontrol.Paint, AddressOf Piccontrol_Paint
        AddHandler Piccontrol.MouseLeave, AddressOf PicBox_MouseLeave
        ' Without AllowDrop the DragEnter and DragDrop handlers attached above would never run.
        Piccontrol.AllowDrop = True
        ' The name is recorded only after the image has loaded; the save finds each picture on the
        ' tab by this name.
        arrchemdesitem.Add(Piccontrol.Name)
    End Sub
    Public Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim writer As StreamWriter
        Dim saveFileDialog1 As New SaveFileDialog
        Dim picctl As PictureBox
        Dim Labelctl As Label
        Dim arritemchemdes = New ArrayList
        Dim arrlabels = New ArrayList
        Dim xitem, xtemp, sstring As String
        Dim arritem() As String
        Dim crntcontrol() As Control
        Dim ilefttemp, itoptemp, iheight, iwidth As Integer
        sstring = ""
        xtemp = ""
        ' A Font converter turns each label's font into one text field, which makes the font
        ' round-trip through the file.
        Dim fontConverter As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font))
        ' seditctlrname is a shared field that is reused below to build each "name^path" pair, so
        ' it is cleared before the loop.
        seditctlrname = ""
        saveFileDialog1.InitialDirectory = Application.StartupPath & "\examples"
        saveFileDialog1.Title = "Save Design File"
        saveFileDialog1.CheckFileExists = False
        saveFileDialog1.CheckPathExists = True
        saveFileDialog1.DefaultExt = "des"
        saveFileDialog1.Filter = "Data Files (*.des)|*.des"
        saveFileDialog1.FilterIndex = 2
        saveFileDialog1.RestoreDirectory = True
        saveFileDialog1.OverwritePrompt = True
        If saveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' False overwrites the chosen file instead of appending, so the file holds exactly the
            ' current design.
            writer = New StreamWriter(saveFileDialog1.FileName, False)
            Try
            For Each xtemp In arrchemdesitem
                ' rtncontrols looks the name up on the designer tab; names with no matching
                ' control are skipped, so they drop out of the file.
                crntcontrol = rtncontrols(xtemp, "tabchemdesigner")
                If crntcontrol.Length > 0 Then
                    ' The first match is treated as a PictureBox, because arrchemdesitem only
                    ' receives names from createpiccontrolchemdes.
                    picctl = crntcontrol(0)
                    itoptemp = crntcontrol(0).Top
                    ilefttemp = crntcontrol(0).Left
                    iheight = crntcontrol(0).Height
                    iwidth = crntcontrol(0).Width

                    xitem = xtemp
                    sstring = picctl.ImageLocation.ToString
                    seditctlrname = xitem & "^" & sstring
                    ' The field order is name^path, name, path, top, left, height, width, which
                    ' puts top, left, height and width at indexes 4 to 7 where the loader reads
                    ' them.
                    writer.WriteLine("Item:|^|" & seditctlrname & "|^|" & xitem & "|^|" & sstring _
                    & "|^|" & itoptemp & "|^|" & ilefttemp & "|^|" _
                    & iheight & "|^|" & iwidth)
                    sstring = ""
                End If
            Next
            For Each xtemp In arrchemdesgcitem
                ' This restores the prefix the loader strips before it stores the entry.
                xtemp = "Graphics:|^|" & xtemp
                writer.WriteLine(xtemp)
            Next
            sstring = ""
            For Each xtemp In arrlabelchemdesitems
                crntcontrol = rtncontrols(xtemp, "tabchemdesigner")
                If crntcontrol.Length > 0 Then
                    Labelctl = crntcontrol(0)
                    ' Text lines hold name, text, font, top, left, colour, height and width, in
                    ' that order, for createchemdeslabel to read back.
                    sstring = "Text:|^|" & Labelctl.Name.ToString
                    sstring = sstring & "|^|" & Labelctl.Text
                    sstring = sstring & "|^|" & fontConverter.ConvertToString(Labelctl.Font)
                    sstring = sstring & "|^|" & Labelctl.Top.ToString
                    sstring = sstring & "|^|" & Labelctl.Left.ToString
                    ' The colour is stored as its signed ARGB integer.
                    sstring = sstring & "|^|" & Labelctl.ForeColor.ToArgb.ToString
                    sstring = sstring & "|^|" & Labelctl.Height.ToString
                    sstring = sstring & "|^|" & Labelctl.Width.ToString
                    writer.WriteLine(sstring)
                    sstring = ""
                End If
            Next
            Finally
                ' The writer is closed even when a write throws; that exception then reaches the
                ' caller, because there is no Catch here.
                writer.Close()
            End Try
        End If
    End Sub

    Private Sub Create_OutputImage()

    End Sub

    Private Sub PrintGraphicsItems_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim _printDocument1 As System.Drawing.Printing.PrintDocument = New System.Drawing.Printing.PrintDocument()
        ' Print sends the new document straight to the default printer, with no dialog.
        _printDocument1.Print()
    End Sub

    Private Sub PrintGraphicsItemHandler(sender As Object, ppeArgs As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws fixed shapes: two blue lines meeting at (10,10), a yellow 200-unit square and a
        ' gray circle 100 units across.
        Dim viewGraphics As Graphics = ppeArgs.Graphics
        ' Draw some stuff using graphics methods.
        viewGraphics.DrawLine(Pens.Blue, 10, 10, 10, 100)
        viewGraphics.DrawLine(Pens.Blue, 10, 10, 100, 10)
        viewGraphics.DrawRectangle(Pens.Yellow, 20, 20, 200, 200)
        viewGraphics.FillEllipse(Brushes.Gray, 40, 40, 100, 100)
    End Sub
    Private Sub StructuresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StructuresToolStripMenuItem.Click, StructuresToolStripMenuItem.MouseHover
        Dim item As New ToolStripMenuItem
        Dim myStream As Stream = Nothing
        Dim sRead As StreamReader
        Dim sline As String = ""
        Dim rtnarr() As String = Nothing
        Try
            Dim i As Integer = 0
            ' The drop-down is filled only while it is empty, so the first hover or click loads it
            ' and later events do nothing.
            If StructuresToolStripMenuItem.DropDownItems.Count = 0 Then
                sRead = New StreamReader(Application.StartupPath & "\menu\chestrucs.txt")
                If Not IsNothing(sRead) Then
                    sline = sRead.ReadLine()
                    Do While sline IsNot Nothing
                        ' Only lines containing "^" count. The text before the first "^" becomes
                        ' the menu text, and the whole line goes into mnuchemdessturs for the
                        ' click lookup.
                        If sline.Contains("^") Then
                            mnuchemdessturs.Add(sline)
                            rtnarr = sline.Split("^")
                            StructuresToolStripMenuItem.DropDownItems.Add(rtnarr(0))
                            ' i is the index of the item just added; this holds because the
                            ' drop-down started empty and each counted line adds exactly one item.
                            AddHandler StructuresToolStripMenuItem.DropDownItems(i).Click, AddressOf mysturcture_Click
                            i = i + 1
                        End If
                        sline = sRead.ReadLine()
                    Loop
                    sRead.Close()
                End If
            End If
        Catch Ex As Exception
            ' A missing or unreadable chestrucs.txt is reported through programissue and leaves
            ' the menu empty, so the next hover tries again.
            programissue(Ex.Message.ToString, "StructuresToolStripMenuItem_Click")
        Finally
            If (myStream IsNot Nothing) Then
                myStream.Close()
            End If
        End Try

    End Sub

    Public Sub mysturcture_Click(sender As Object, e As EventArgs)
        Dim strline As String = ""
        Dim arrStr() As String = Nothing
        Dim stestr As String = ""
        Try
            ' For a ToolStripMenuItem, ToString returns its Text, which is the name before "^"
            ' from the menu file.
            stestr = sender.ToString
            ' mnuchemdessturs holds lines from every menu file, and the first line whose name
            ' matches wins, so two files sharing a name resolve to whichever was loaded first.
            For Each strline In mnuchemdessturs
                arrStr = strline.Split("^")
                If stestr = arrStr(0) Then
                    ' True makes createpiccontrolchemdes strip "app\" and look for the file under
                    ' the image folder.
                    bprogrampic = True
                    createpiccontrolchemdes(strline, False, 0, 0, 0, 0)
                    Exit For
                End If
            Next

        Catch ex As Exception
            programissue(ex.Message.ToString, "mysturcture_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Handles only MouseHover, so this menu is filled when the pointer rests on it; the fill works
    ''' as in StructuresToolStripMenuItem_Click, from chemcompounds.txt.
    ''' </summary>
    Private Sub CompoundsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompoundsToolStripMenuItem.MouseHover
        Dim item As New ToolStripMenuItem
        Dim myStream As Stream = Nothing
        Dim sRead As StreamReader
        Dim sline As String = ""
        Dim rtnarr() As String = Nothing
        Try
            Dim i As Integer = 0
            If CompoundsToolStripMenuItem.DropDownItems.Count = 0 Then
                sRead = New StreamReader(Application.StartupPath & "\menu\chemcompounds.txt")
                If Not IsNothing(sRead) Then
                    sline = sRead.ReadLine()
                    Do While sline IsNot Nothing
                        If sline.Contains("^") Then
                            mnuchemdessturs.Add(sline)
                            rtnarr = sline.Split("^")
                            CompoundsToolStripMenuItem.DropDownItems.Add(rtnarr(0))
                            AddHandler CompoundsToolStripMenuItem.DropDownItems(i).Click, AddressOf mycompounds_Click
                            i = i + 1
                        End If
                        sline = sRead.ReadLine()
                    Loop
                    sRead.Close()
                End If
            End If
        Catch Ex As Exception
            ' Failures are shown in a message box here; the other menus report through
            ' programissue.
            MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
        Finally
            If (myStream IsNot Nothing) Then
                myStream.Close()
            End If
        End Try

    End Sub

    Public Sub mycompounds_Click(sender As Object, e As EventArgs)
        Dim strline As String = ""
        Dim arrStr() As String = Nothing
        Dim stestr As String = ""
        Try
            stestr = sender.ToString
            ' The lookup is the same as for structures, including the first-match rule over all
            ' loaded menu lines.
            For Each strline In mnuchemdessturs
                arrStr = strline.Split("^")
                If stestr = arrStr(0) Then
                    bprogrampic = True
                    createpiccontrolchemdes(strline, False, 0, 0, 0, 0)
                    Exit For
                End If
            Next

        Catch ex As Exception
            programissue(ex.Message.ToString, "mycompounds_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Filled from chemsymbols.txt on hover, with the same empty-check and index rules as the other
    ''' menus.
    ''' </summary>
    Private Sub SymbolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymbolsToolStripMenuItem.MouseHover
        Dim item As New ToolStripMenuItem
        Dim myStream As Stream = Nothing
        Dim sRead As StreamReader
        Dim sline As String = ""
        Dim rtnarr() As String = Nothing
        Dim i As Integer = 0
        Try
            i = 0
            If SymbolsToolStripMenuItem.DropDownItems.Count = 0 Then
                sRead = New StreamReader(Application.StartupPath & "\menu\chemsymbols.txt")
                If Not IsNothing(sRead) Then
                    sline = sRead.ReadLine()
                    ' Runs only when the drop-down is already empty, so it changes nothing before
                    ' the items are added.
                    SymbolsToolStripMenuItem.DropDownItems.Clear()
                    Do While sline IsNot Nothing
                        If sline.Contains("^") Then
                            mnuchemdessturs.Add(sline)
                            rtnarr = sline.Split("^")
                            SymbolsToolStripMenuItem.DropDownItems.Add(rtnarr(0))
                            AddHandler SymbolsToolStripMenuItem.DropDownItems(i).Click, AddressOf mysymbols_Click
                            i = i + 1
                        End If
                        sline = sRead.ReadLine()
                    Loop
                    sRead.Close()
                End If
            End If
        Catch Ex As Exception
            programissue(Ex.Message.ToString, "SymbolsToolStripMenuItem")
        Finally
            If (myStream IsNot Nothing) Then
                myStream.Close()
            End If
        End Try

    End Sub

    Public Sub mysymbols_Click(sender As Object, e As EventArgs)
        Dim strline As String = ""
        Dim arrStr() As String = Nothing
        Dim stestr As String = ""
        Try
            stestr = sender.ToString
            For Each strline In mnuchemdessturs
                arrStr = strline.Split("^")
                If stestr = arrStr(0) Then
                    bprogrampic = True
                    createpiccontrolchemdes(strline, False, 0, 0, 0, 0)
                    Exit For
                End If
            Next

        Catch ex As Exception
            programissue(ex.Message.ToString, "mysymbols_Click")
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the other menus, this one is rebuilt on every hover, so entries appended by
    ''' myaddusers_Click appear at once.
    ''' </summary>
    Private Sub ImageToolStripMenuItem_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToolStripMenuItem.MouseHover
        Dim item As New ToolStripMenuItem
        Dim myStream As Stream = Nothing
        Dim sRead As StreamReader
        Dim sline As String = ""
        Dim rtnarr() As String = Nothing
        Dim i As Integer = 0
        Try
            i = 0
            sRead = New StreamReader(Application.StartupPath & "\menu\chemdeuserimage.txt")
            If Not IsNothing(sRead) Then
                sline = sRead.ReadLine()
                ' After clearing, "Add Image" is always item 0 and file entries start at index 1,
                ' which is why i is set to 1 after that handler is attached.
                ImageToolStripMenuItem.DropDownItems.Clear()
                ImageToolStripMenuItem.DropDownItems.Add("Add Image")
                AddHandler ImageToolStripMenuItem.DropDownItems(i).Click, AddressOf myaddusers_Click
                i = 1
                Do While sline IsNot Nothing
                    If sline.Contains("^") Then
                        ' Every rebuild appends the file's lines to mnuchemdessturs again, so the
                        ' list grows with each hover; lookups still stop at the first match.
                        mnuchemdessturs.Add(sline)
                        rtnarr = sline.Split("^")
                        ImageToolStripMenuItem.DropDownItems.Add(rtnarr(0))
                        AddHandler ImageToolStripMenuItem.DropDownItems(i).Click, AddressOf myusers_Click
                        i = i + 1
                    End If
                    sline = sRead.ReadLine()
                Loop
                sRead.Close()
            End If
        Catch Ex As Exception
            MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
        Finally
            If (myStream IsNot Nothing) Then
                myStream.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Called when the user picks a saved user image; the matching line is found as in the other
    ''' click handlers.
    ''' </summary>
    Public Sub myusers_Click(sender As Object, e As EventArgs)
        Dim strline As String = ""
        Dim arrStr() As String = Nothing
        Dim stestr As String = ""
        Try
            stestr = sender.ToString
            For Each strline In mnuchemdessturs
                arrStr = strline.Split("^")
                If stestr = arrStr(0) Then
                    ' User images are stored with their full path.
                    bprogrampic = False
                    createpiccontrolchemdes(strline, False, 0, 0, 0, 0)
                    Exit For
                End If
            Next
        Catch ex As Exception
            programissue(ex.Message.ToString, "mysymbols_Click")
        End Try
    End Sub

    Public Sub myaddusers_Click(sender As Object, e As EventArgs)
        Dim sline As String = ""
        Dim arr1 = New ArrayList
        Dim arrsee = New ArrayList
        ' The picked file becomes both the menu text (its bare file name) and the stored path (its
        ' full path), joined as "name^path" to match the menu file format.
        Dim myUri As System.Uri = Nothing
        Dim xfilename As String = ""
        Dim sWrite As StreamWriter = Nothing

        Try
            With OpenFileDialog1
                .FileName = ""
                .Title = "Select a image file"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        'Get the image file name from the filepath e.g. c:\image\image.jpg returns image.jpg
                        xfilename = IO.Path.GetFileName(.FileName)
                        sline = xfilename & "^" & .FileName

                        bprogrampic = False
                        ' The picture is created before the line is written, so a file that cannot
                        ' be read as an image throws here and is never added to the user image
                        ' list.
                        createpiccontrolchemdes(sline, False, 0, 0, 0, 0)
                        ' True appends the line, keeping the user images already in the list.
                        sWrite = New StreamWriter(Application.StartupPath & "\menu\chemdeuserimage.txt", True)
                        sWrite.WriteLine(sline)
                        sWrite.Close()
                        ' Rebuilds the Image menu at once so the new entry shows without another
                        ' hover.
                        ImageToolStripMenuItem_MouseHover(sender, e)
                    Catch Ex As Exception
                        programissue(Ex.Message.ToString, "Myaddusers_Click")
                    Finally
                        ' Close is also reached here after the normal Close; a second Close on a
                        ' StreamWriter has no further effect.
                        If Not IsNothing(sWrite) Then
                            sWrite.Close()
                        End If
                    End Try

                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TextToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextToolStripMenuItem1.Click
        ' False and Nothing ask createchemdeslabel for a new label rather than one rebuilt from a
        ' Text line.
        createchemdeslabel(False, Nothing)
    End Sub
    '*************************************************
    '*****************End of chemical designer******
    '*************************************************
#End Region
    ''' <summary>
    ''' A click on the empty panel ends selection on the "tabprosim" tab: each flag is cleared first
    ''' and every listed control is then invalidated, so it repaints with the flag already False.
    ''' </summary>
    Private Sub Splitprosim_Panel2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitprosim.Panel2.Click
        Dim sItem, strctname As String
        Dim arrcntl() As Control
        Dim picControl As PictureBox
        Dim lbControl As Label

        If mDrawRect = True Then
            mDrawRect = False
            For Each sItem In arritems
                strctname = sItem
                arrcntl = rtncontrols(strctname, "tabprosim")
                If arrcntl.Length > 0 Then
                    picControl = DirectCast(arrcntl(0), PictureBox)
                    picControl.Invalidate()
                End If
            Next
        End If

        If mDrawRectlb = True Then
            mDrawRectlb = False
            For Each sItem In arrlabelitems
                strctname = sItem
                arrcntl = rtncontrols(strctname, "tabprosim")
                If arrcntl.Length > 0 Then
                    lbControl = DirectCast(arrcntl(0), Label)
                    lbControl.Invalidate()
                End If
            Next
        End If
    End Sub
    Private Sub Splitprosim_Panel2_DragDrop(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.DragEventArgs) Handles Splitprosim.Panel2.DragDrop
        Dim paintEvent As PaintEventArgs
        Dim e1 As Object = Nothing
        Try
            ' The split container is repainted and cleared to white, and then drawlines draws on
            ' it; errors go to errordisplay.
            Splitprosim.Refresh()
            Splitprosim.CreateGraphics. _
               Clear(Color.White)
            drawlines(sender, paintEvent)
        Catch ex As Exception
            errordisplay("Splitprosim_DragDrop" & ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' As Modlabel's PictureBox1lb_MouseDown, for the designer's pictures: records the press and
    ''' the selection handle it is on; elsewhere on the picture it prepares a drag.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The position and size at the press are kept, because MouseMove computes every new bound
        ' from these plus the total pointer offset, not from step-by-step changes.
        mPicBoxTopWhenMouseDown = sender.Top
        mPicBoxLeftWhenMouseDown = sender.Left
        mPicBoxOldHeight = sender.Height
        mPicBoxOldWidth = sender.Width
        mPicBoxMouseDownFlag = True
        mblnDragOKFlag = False
        mMousePointDown = e.Location
        ' The press point is also kept in screen coordinates, because a picture being resized from
        ' its top or left moves, which shifts its client coordinates but not its screen ones.
        mMousePointDownScrCo = sender.PointToScreen(mMousePointDown)
        sender.BringToFront()
        ' The first matching handle wins, in the same order as the labels.
        If MouseIsOnRectTopLeft(sender, mMousePointDown) Then
            mMouseIsOnRectTopLeftFlag = True
        ElseIf MouseIsOnRectTop(sender, mMousePointDown) Then
            mMouseIsOnRectTopFlag = True
        ElseIf MouseIsOnRectTopRight(sender, mMousePointDown) Then
            mMouseIsOnRectTopRightFlag = True
        ElseIf MouseIsOnRectRight(sender, mMousePointDown) Then
            mMouseIsOnRectRightFlag = True
        ElseIf MouseIsOnRectBottomRight(sender, mMousePointDown) Then
            mMouseIsOnRectBottomRightFlag = True
        ElseIf MouseIsOnRectBottom(sender, mMousePointDown) Then
            mMouseIsOnRectBottomFlag = True
        ElseIf MouseIsOnRectBottomLeft(sender, mMousePointDown) Then
            mMouseIsOnRectBottomLeftFlag = True
        ElseIf MouseIsOnRectLeft(sender, mMousePointDown) Then
            mMouseIsOnRectLeftFlag = True
        Else
            ' A press on none of the handles marks a possible move; mblnCheckDragFlag stops
            ' MouseMove from treating it as a resize.
            Cursor = Cursors.Hand
            mblnCheckDragFlag = True
        End If
    End Sub

    ''' <summary>
    ''' As Modlabel's PictureBox1lb_MouseMove: with no button down the cursor shows the handle under
    ''' the pointer; a pressed handle of a selected picture resizes it (at least 10 pixels, inside
    ''' the tab); a press elsewhere drags it once the pointer has moved more than 3 pixels.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim pic As Control = sender
        ' Sizes and moves are limited to the client area of the picture's parent.
        Dim area As Size = pic.Parent.ClientSize
        Dim scr As Point = pic.PointToScreen(e.Location)
        ' dx and dy are the pointer's total screen offset since the press; a press at (500,300)
        ' and a pointer now at (520,290) give dx 20 and dy -10.
        Dim dx As Integer = scr.X - mMousePointDownScrCo.X
        Dim dy As Integer = scr.Y - mMousePointDownScrCo.Y
        Dim onleft, ontop, onright, onbottom As Boolean
        mMousePointMove = e.Location
        ' Once the pointer is more than 3 pixels from the press point on either axis, the press
        ' counts as a drag.
        If mPicBoxMouseDownFlag And (Math.Abs(e.X - mMousePointDown.X) > 3 Or Math.Abs(e.Y - mMousePointDown.Y) > 3) Then mblnDragOKFlag = True
        If Not mPicBoxMouseDownFlag Then
            ' With no button down, the handles are tested under the live pointer, and only to set
            ' the cursor.
            onleft = MouseIsOnRectTopLeft(pic, e.Location) Or MouseIsOnRectLeft(pic, e.Location) Or MouseIsOnRectBottomLeft(pic, e.Location)
            onright = MouseIsOnRectTopRight(pic, e.Location) Or MouseIsOnRectRight(pic, e.Location) Or MouseIsOnRectBottomRight(pic, e.Location)
            ontop = MouseIsOnRectTopLeft(pic, e.Location) Or MouseIsOnRectTop(pic, e.Location) Or MouseIsOnRectTopRight(pic, e.Location)
            onbottom = MouseIsOnRectBottomLeft(pic, e.Location) Or MouseIsOnRectBottom(pic, e.Location) Or MouseIsOnRectBottomRight(pic, e.Location)
        ElseIf mDrawRect And Not mblnCheckDragFlag Then
            ' With the button down on a selected picture, the handle chosen at the press decides
            ' the direction, even after the pointer leaves it.
            onleft = mMouseIsOnRectTopLeftFlag Or mMouseIsOnRectLeftFlag Or mMouseIsOnRectBottomLeftFlag
            onright = mMouseIsOnRectTopRightFlag Or mMouseIsOnRectRightFlag Or mMouseIsOnRectBottomRightFlag
            ontop = mMouseIsOnRectTopLeftFlag Or mMouseIsOnRectTopFlag Or mMouseIsOnRectTopRightFlag
            onbottom = mMouseIsOnRectBottomLeftFlag Or mMouseIsOnRectBottomFlag Or mMouseIsOnRectBottomRightFlag
        End If
        If onleft Or onright Or ontop Or onbottom Then
            ' Matching corners share a diagonal cursor: top-left and bottom-right both give
            ' SizeNWSE.
            If (onleft And ontop) Or (onright And onbottom) Then
                Cursor = Cursors.SizeNWSE
            ElseIf (onright And ontop) Or (onleft And onbottom) Then
                Cursor = Cursors.SizeNESW
            ElseIf ontop Or onbottom Then
                Cursor = Cursors.SizeNS
            Else
                Cursor = Cursors.SizeWE
            End If
            ' Hovering ends here; only a press goes on to resize.
            If Not mPicBoxMouseDownFlag Then Exit Sub
            UndrawSelRectAndSetFlags(pic)
            If ontop Then
                ' Top handle: old top 50 and height 80 with dy -20 give height 100 and top 30. dy
                ' 75 would leave 5, so the height is held at 10 and top goes to 120, keeping the
                ' bottom edge at 130.
                If mPicBoxOldHeight - dy < 10 Then
                    pic.Height = 10
                    pic.Top = mPicBoxTopWhenMouseDown + mPicBoxOldHeight - 10
                    mDrawRect = True
                ElseIf mPicBoxTopWhenMouseDown + dy < 0 Then
                    pic.Top = 0
                    pic.Height = mPicBoxTopWhenMouseDown + mPicBoxOldHeight
                Else
                    pic.Height = mPicBoxOldHeight - dy
                    pic.Top = mPicBoxTopWhenMouseDown + dy
                End If
            ElseIf onbottom Then
                If mPicBoxOldHeight + dy < 10 Then
                    pic.Height = 10
                    mDrawRect = True
                ElseIf mPicBoxTopWhenMouseDown + mPicBoxOldHeight + dy > area.Height Then
                    pic.Height = area.Height - mPicBoxTopWhenMouseDown
                Else
                    pic.Height = mPicBoxOldHeight + dy
                End If
            End If
            ' Width is handled separately from height, so a corner handle changes both in the same
            ' move.
            If onleft Then
                ' The same rules as for the top apply: at least 10 pixels wide, with the right
                ' edge kept fixed when the minimum or the left border is hit.
                If mPicBoxOldWidth - dx < 10 Then
                    pic.Width = 10
                    pic.Left = mPicBoxLeftWhenMouseDown + mPicBoxOldWidth - 10
                    mDrawRect = True
                ElseIf mPicBoxLeftWhenMouseDown + dx < 0 Then
                    pic.Left = 0
                    pic.Width = mPicBoxLeftWhenMouseDown + mPicBoxOldWidth
                Else
                    pic.Width = mPicBoxOldWidth - dx
                    pic.Left = mPicBoxLeftWhenMouseDown + dx
                End If
            ElseIf onright Then
                If mPicBoxOldWidth + dx < 10 Then
                    pic.Width = 10
                    mDrawRect = True
                ElseIf mPicBoxLeftWhenMouseDown + mPicBoxOldWidth + dx > area.Width Then
                    pic.Width = area.Width - mPicBoxLeftWhenMouseDown
                Else
                    pic.Width = mPicBoxOldWidth + dx
                End If
            End If
        ElseIf Not mPicBoxMouseDownFlag Then
            Cursor = Cursors.Arrow
        ElseIf mblnDragOKFlag Then
            ' The picture follows the pointer from the point where it was grabbed, inside the tab.
            mPicBoxMouseMovedFlag = True
            ' In a parent 400 pixels wide, a picture 100 pixels wide can have a Left from 0 to
            ' 300. The picture moves under the pointer, so e.X minus the press point stays the
            ' grab offset.
            pic.Left = Math.Max(0, Math.Min(pic.Left + e.X - mMousePointDown.X, area.Width - pic.Width))
            pic.Top = Math.Max(0, Math.Min(pic.Top + e.Y - mMousePointDown.Y, area.Height - pic.Height))
        End If
    End Sub

    ''' <summary>
    ''' As Modlabel's PictureBox1lb_MouseUp: ends the press; after a resize or drag the picture
    ''' stays selected and is repainted with its frame.
    ''' </summary>
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Handle flags are cleared on every release so the next press starts with none set.
        mMouseIsOnRectTopLeftFlag = False
        mMouseIsOnRectTopFlag = False
        mMouseIsOnRectTopRightFlag = False
        mMouseIsOnRectRightFlag = False
        mMouseIsOnRectBottomRightFlag = False
        mMouseIsOnRectBottomFlag = False
        mMouseIsOnRectBottomLeftFlag = False
        mMouseIsOnRectLeftFlag = False
        ' A finished resize or drag leaves the picture selected.
        If mblnResizingPicBoxFlag Or mblnDragOKFlag Then mDrawRect = True
        mblnResizingPicBoxFlag = False
        mblnCheckDragFlag = False
        mblnDragOKFlag = False
        Cursor = Cursors.Arrow
        mMousePointUp = e.Location
        If mPicBoxMouseMovedFlag Then
            mDrawRect = True
            ' The invalidate happens only when the picture was dragged, so it repaints in its new
            ' place.
            sender.Invalidate()
        End If
        mPicBoxMouseMovedFlag = False
        ' The press flag is cleared last; until then MouseMove still treats the button as down.
        mPicBoxMouseDownFlag = False
    End Sub

    ''' <summary>
    ''' As Modlabel's PictureBox2lb_DragEnter: a bitmap may be dropped, copied with Ctrl held.
    ''' </summary>
    Private Sub PictureBox2_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.Bitmap) Then
            ' KeyState 9 is the left button (1) plus Ctrl (8) and nothing else; with Shift also
            ' held the value differs and the drop counts as a move.
            If e.KeyState = 9 Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.Move
            End If
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' As Modlabel's PictureBox2lb_DragDrop: a drop without Ctrl moves the image, so the source
    ''' picture is cleared.
    ''' </summary>
    Private Sub PictureBox2_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs)
        ' By drop time the button is released, so Ctrl alone gives 8. Any other key state clears
        ' the Image of sender, the control raising DragDrop; the dropped data itself is not read
        ' here.
        If e.KeyState <> 8 Then sender.Image = Nothing
    End Sub
End Class
