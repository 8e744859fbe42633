''' <summary>
''' Runs a data-file viewer on MainForm. chemdatafiles_setup builds a two-branch tree of grid
''' commands and bundled tables. CdataFiles_Setup turns a selection index into either a grid command
''' or a CSV file in the application's DataGridFiles folder. Grid commands go through
''' Cdatafiles_fileoperations, which opens, saves, clears, creates or toggles read-only on
''' DataGridViewData, while table selections load through FillTablePanel. FillTablePanel reads the
''' first line as column headers and each later line as one comma-split row, and saving writes the
''' grid back in that shape. Every routine works on the form's single grid, and each shown load
''' empties it first through ClearDataView or a similar reset.
''' </summary>
Module Cdatafiles
    ''' <summary>
    ''' Holds the index that TreeNode collection Add returns, so the node just added can be fetched
    ''' back from the collection.
    ''' </summary>
    Dim n As Integer

    ''' <summary>
    ''' root1 and root2 receive the File Operations and Data Files nodes built by
    ''' chemdatafiles_setup.
    ''' </summary>
    Dim root1 As TreeNode
    Dim root2 As TreeNode
    Dim root3 As TreeNode
    Dim root4 As TreeNode
    Dim root5 As TreeNode
    Dim root6 As TreeNode
    Dim root7 As TreeNode
    Dim root8 As TreeNode
    Dim root9 As TreeNode
    Dim root10 As TreeNode
    Dim root11 As TreeNode
    Dim root12 As TreeNode
    Dim root13 As TreeNode
    Dim root14 As TreeNode
    Dim root15 As TreeNode
    Dim root16 As TreeNode
    Dim root17 As TreeNode
    Dim root18 As TreeNode
    Dim root19 As TreeNode
    Dim root20 As TreeNode
    Dim root21 As TreeNode
    Dim root22 As TreeNode
    Dim root23 As TreeNode
    Dim root24 As TreeNode
    Dim root25 As TreeNode
    Dim root26 As TreeNode
    Dim root27 As TreeNode
    Dim root28 As TreeNode
    Dim root29 As TreeNode
    Dim root30 As TreeNode
    Dim root31 As TreeNode

    ''' <summary>
    ''' Loads a comma-separated file into DataGridViewData by reading it twice. The first pass sets
    ''' the column headers from line one and counts the remaining lines so the row count can be set.
    ''' The second pass writes each field into its cell. It does not clear the grid itself, so
    ''' callers run ClearDataView first.
    ''' </summary>
    Sub FillTablePanel(ByVal sDataFilename As String)

        Dim stream As System.IO.StreamReader
        Dim stream2 As System.IO.StreamReader
        Dim myData() As String
        Dim row As Integer
        Dim col As Integer
        Dim oneLine As String = ""
        Dim inOneLine As String = ""
        Dim columnsnumber As Integer
        Dim rownumber As Integer
        Dim j As Integer
        Dim k As Integer
        Dim a1 As Control

        columnsnumber = 0
        rownumber = 0

        row = 0
        col = 0

        a1 = New Control

        Try
            ' Two readers are opened on the same file because the first is used up counting lines,
            ' and the second starts again from the top to fill the cells.
            stream = New System.IO.StreamReader(sDataFilename)
            stream2 = New System.IO.StreamReader(sDataFilename)
            With MainForm.DefInstance
                If Not stream.EndOfStream Then

                    ' The number of header fields fixes the column count. A later line with more
                    ' fields indexes past the last column and lands in the Catch, while a shorter
                    ' line leaves its trailing cells empty.
                    myData = stream.ReadLine.Split(","c)
                    .DataGridViewData.ColumnCount = myData.Length
                    .DataGridViewData.ColumnHeadersVisible = True

                    For Each data As String In myData
                        ' populate header if possible
                        inOneLine = data

                        'put data in grid
                        .DataGridViewData.Columns(row).HeaderText = inOneLine
                        ' Here row counts header fields and serves as the column index, not a row
                        ' index.
                        row = row + 1

                    Next data

                    'need to set the number of rows in the grid 
                    'before reading data
                    Do While stream.Peek > 0
                        ' Peek returns -1 at end of file, so this loop counts every line after the
                        ' header. With "Name,Value", "H2,2" and "O2,32", it counts 2 lines.
                        oneLine = stream.ReadLine
                        rownumber = rownumber + 1
                    Loop
                    stream.Close()

                    ' For the three-line example this gives 2 rows under the 2 header columns.
                    .DataGridViewData.RowCount = rownumber

                    ' Discards the header line so that the first data line goes into grid row 0.
                    oneLine = stream2.ReadLine
                    Do While stream2.Peek > 0
                        oneLine = stream2.ReadLine

                        For Each data As String In oneLine.Split(","c)
                            inOneLine = data
                            ' set value in grid
                            .DataGridViewData(columnsnumber, col).Value = inOneLine
                            columnsnumber += 1
                        Next data
                        'increment column and reset row ptr
                        columnsnumber = 0 'need to reset back to 0 each time
                        ' col moves down one grid row for each file line, after the column index
                        ' has gone back to 0.
                        col = col + 1
                    Loop
                End If
                stream2.Close()
            End With

        Catch ex As Exception
            ' Any failure, such as a missing file, an empty path or a line with too many fields,
            ' shows this message instead of propagating. Cells written before the failure stay in
            ' the grid.
            errordisplay("An error has occured opening the file." & _
                         " Check the file contents/format to be correct and then try again. Error : " _
                         & ex.Message)
            ' A reader is Nothing if its constructor threw, so each one is checked before Close.
            If Not IsNothing(stream) Then stream.Close()
            If Not IsNothing(stream2) Then stream2.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Shows the data-files panel and rebuilds the tree from scratch, with the grid hidden until a
    ''' node is chosen.
    ''' </summary>
    Sub chemdatafiles_setup()

        set_invisible_panels()

        With MainForm.DefInstance
            .pan_datafiles.Visible = True
            .treeView1.Visible = True
            .treeView1.Nodes.Clear()
            .treeView1.Refresh()
            ' The grid and its group box stay hidden here. CdataFiles_Setup shows the grid again
            ' when a node is handled.
            .grpdatagrid.Visible() = False
            .DataGridViewData.Visible() = False
            With .treeView1
                .Visible = True
                .Nodes.Clear()
                .Refresh()

                ' The two integer arguments are the image index and the selected-image index, so
                ' this node shows image 2 in both states.
                n = .Nodes.Add(New TreeNode("File Operations", 2, 2))
                root1 = .Nodes(n)
                ' The order of these five children matches iCase 0 to 4 in CdataFiles_Setup and
                ' Cdatafiles_fileoperations: new grid, open, save, clear, read only.
                root1.Nodes.Add(New TreeNode("New Grid Entry"))
                root1.Nodes.Add(New TreeNode("Open File"))
                root1.Nodes.Add(New TreeNode("Save File"))
                root1.Nodes.Add(New TreeNode("Clear Grid"))
                root1.Nodes.Add(New TreeNode("Read Only"))


                ' The children added below, in order, line up with iCase 5 to 29 in
                ' CdataFiles_Setup. The first child matches case 5 and the last matches case 29,
                ' so inserting or moving a node means renumbering the cases.
                n = .Nodes.Add(New TreeNode("Data Files", 1, 1))
                root2 = .Nodes(n)
                ' add class box 
                root2.Nodes.Add(New TreeNode("Acid and Base Dissociation Constants in Water - Base Constants"))
                root2.Nodes.Add(New TreeNode("Acid and Base Dissociation Constants in Water - Acid Constants"))
                root2.Nodes.Add(New TreeNode("Acid-Base Indicators"))
                root2.Nodes.Add(New TreeNode("Cation Contributions to Entropies of Solids"))
                root2.Nodes.Add(New TreeNode("Anion Contributions to Entropies"))
                root2.Nodes.Add(New TreeNode("Common Fluid Flow conversion Units"))
                root2.Nodes.Add(New TreeNode("Lattice Energies (E) for Common Compounds"))
                root2.Nodes.Add(New TreeNode("Standard Electrode Potentials - Acidic"))
                root2.Nodes.Add(New TreeNode("Standard Electrode Potentials - Basic"))
                root2.Nodes.Add(New TreeNode("Standard Heats,Free Energies of Formation,Absolute Entropies of Organic Compounds"))
                root2.Nodes.Add(New TreeNode("Standard Heats,Free Energies of Formation,Absolute Entropies of Elements and Inorganic Compounds"))
                root2.Nodes.Add(New TreeNode("Steam Tables"))
                root2.Nodes.Add(New TreeNode("Steam Tables_SI"))
                root2.Nodes.Add(New TreeNode("Chemical Data - General"))
                root2.Nodes.Add(New TreeNode("Chemical Data - General 1"))
                root2.Nodes.Add(New TreeNode("Gases Data"))
                root2.Nodes.Add(New TreeNode("Liquid Data"))
                root2.Nodes.Add(New TreeNode("Solids Data"))
                root2.Nodes.Add(New TreeNode("Thermodyanic Data"))
                root2.Nodes.Add(New TreeNode("Thermodyanic Data 1"))
                root2.Nodes.Add(New TreeNode("SATURATED STEAM - TEMPERATURE"))
                root2.Nodes.Add(New TreeNode("SUPERHEATED STEAM - Pressure (bar)"))
                root2.Nodes.Add(New TreeNode("SATURATED STEAM - PRESSURE"))
                root2.Nodes.Add(New TreeNode("SUPERHEATED STEAM - Pressure (PSI)"))
                ' This label repeats the one two lines above. The two nodes match cases 27 and 29,
                ' which load different files, so only position tells them apart.
                root2.Nodes.Add(New TreeNode("SATURATED STEAM - PRESSURE"))


            End With
        End With

        MainForm.DefInstance.treeView1.Refresh()

    End Sub
    ''' <summary>
    ''' Acts on a tree selection and does something only when sParentNode is 2. iCase 0 to 4 are
    ''' passed to Cdatafiles_fileoperations. Cases 5 to 29 set the description label and a file
    ''' path, and the file is then loaded into a cleared grid.
    ''' </summary>
    Sub CdataFiles_Setup(ByVal sNode As String, ByVal sParentNode As Integer, ByVal iCase As Integer)
        Dim sDataFilename As String = ""

        With MainForm.DefInstance
            ' The new-grid group box is hidden first. Case 0 shows it again through NewDataGrid,
            ' so this order must hold.
            .grpdatagrid.Visible = False
            .DataGridViewData.Visible() = True
            .lbFileDescription.Visible() = True
            .lbFileDescription.Text = ""

            Select Case sParentNode

                Case 2
                    Select Case iCase

                        Case 0 '"New Data Grid"

                            ' The extra parentheses change nothing here, since the parameter is
                            ' already ByVal.
                            Cdatafiles_fileoperations((iCase))
                            chk_user()
                        Case 1
                            Cdatafiles_fileoperations(iCase)
                        Case 2
                            Cdatafiles_fileoperations(iCase)
                        Case 3
                            chk_user()
                            Cdatafiles_fileoperations(iCase)
                        Case 4
                            Cdatafiles_fileoperations(iCase)

                        Case 5

                            chk_user()
                            .lbFileDescription.Text = "Acid and Base Dissociation Constants in Water at 298 K - Base Constants"
                            ' Paths are built from the executable's startup folder, so the CSV
                            ' files must sit in a DataGridFiles folder beside it.
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                  & "\DataGridFiles\Acid_and_Base_Dissociation_Constants_in_Water.csv"
                        Case 6
                            .lbFileDescription.Text = "Acid and Base Dissociation Constants in Water at 298 K - Acid Constants"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\Acid_and_Base_Dissociation_Constants.csv"
                        Case 7
                            .lbFileDescription.Text = "Acid-Base Indicators. Legend : * B = blue, C = colorless, O = orange, R = red, V = violet, Y = yellow"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\Acid-Base_Indicators.csv"
                        Case 8
                            .lbFileDescription.Text = "Cation Contributions to Entropies to Entropies of Solids at 298 K"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                          & "\DataGridFiles\Cation_Contributions.csv"
                        Case 9
                            .lbFileDescription.Text = "Anion Contributions to Entropies at 298 K"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                          & "\DataGridFiles\Anion_Contributions_Entropies.csv"

                            chk_user()

                        Case 10
                            .lbFileDescription.Text = "Common Fluid Flow conversion Units"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\flowunitconversions.csv"
                        Case 11
                            .lbFileDescription.Text = "Lattice Energies (E) for Common Compounds"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\Lattice_Energies.csv"
                        Case 12
                            ' This file name has a space after two of its underscores, and the
                            ' file on disk must be named exactly the same.
                            .lbFileDescription.Text = "Standard Electrode Potentials - Acidic @ 298K"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\Standard_ Electrode_ Potentials_Acidic.csv"
                        Case 13
                            .lbFileDescription.Text = "Standard Electrode Potentials - Basic @ 298K"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\Standard_Electrode_Potentials_Basic.csv"
                        Case 14

                            chk_user()

                            .lbFileDescription.Text = "Standard Heats,Free Energies of Formation,Absolute Entropies of Organic Compounds"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                        & "\DataGridFiles\Standard_Heats_Free_Energies_Formation.csv"

                        Case 15
                            .lbFileDescription.Text = "Standard Heats,Free Energies of Formation,Absolute Entropies of Elements and Inorganic Compounds"

                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                        & "\DataGridFiles\Standard_Heats_Free_Energies_Formation_Absolute_Entropies.csv"

                        Case 16
                            .lbFileDescription.Text = "Steam Tables"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                       & "\DataGridFiles\steamtables.csv"
                        Case 17
                            .lbFileDescription.Text = "Steam Tables SI"

                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\steamtables1.csv"
                            chk_user()

                        Case 18
                            .lbFileDescription.Text = "Chemical Data - General"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\organicdata.csv"
                        Case 19
                            .lbFileDescription.Text = "Chemical Data - General 1"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\CHEMDATA.csv"
                        Case 20
                            .lbFileDescription.Text = "Gases Data"

                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\GASESDAT.csv"
                            chk_user()
                        Case 21
                            .lbFileDescription.Text = "Liquid Data"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\liquidsdat.csv"
                        Case 22
                            .lbFileDescription.Text = "Solids Data"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\solidsdat.csv"
                        Case 23
                            .lbFileDescription.Text = "Thermodyanic Data"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\THERM1.csv"

                        Case 24
                            .lbFileDescription.Text = "Thermodyanic Data 1"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\THERM.csv"

                        Case 25

                            chk_user()

                            .lbFileDescription.Text = "SATURATED STEAM - TEMPERATURE"
                            sDataFilename = _
                                      System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\satsteamtables.csv"
                        Case 26
                            .lbFileDescription.Text = "SUPERHEATED STEAM - PRESSURE (bar)"
                            sDataFilename = _
                                      System.Windows.Forms.Application.StartupPath _
                                      & "\DataGridFiles\supsteampressbar.csv"
                        Case 27
                            .lbFileDescription.Text = "SATURATED STEAM - PRESSURE"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                          & "\DataGridFiles\satpressuresteamtables.csv"

                        Case 28
                            .lbFileDescription.Text = "SUPERHEATED STEAM - Pressure (PSI)"

                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                                & "\DataGridFiles\sattempsteamtables.csv"
                            chk_user()

                        Case 29
                            .lbFileDescription.Text = "SATURATED STEAM - PRESSURE"
                            sDataFilename = System.Windows.Forms.Application.StartupPath _
                                        & "\DataGridFiles\pressuresteamtables.csv"
                        Case Else
                            'most menu options
                    End Select
            End Select
            ' This is true for any iCase outside 0 to 4. If no case set a path, because
            ' sParentNode was not 2 or iCase was negative or above 29, FillTablePanel gets an
            ' empty name. Its reader constructor then throws and the error message is shown.
            If iCase <> 0 And iCase <> 1 And iCase <> 2 And iCase <> 3 And iCase <> 4 Then
                ClearDataView()
                FillTablePanel(sDataFilename)
            End If

        End With

    End Sub
    ''' <summary>
    ''' Carries out the grid commands by icase: 0 creates a new grid, 1 opens a CSV, 2 saves the
    ''' grid as CSV, 3 clears it, 4 toggles read-only, and 5 or any other value does nothing.
    ''' </summary>
    Sub Cdatafiles_fileoperations(ByVal icase As Integer)
        Dim oFileObject As Microsoft.VisualBasic.FileIO.FileSystem
        Dim sDataFilename As String
        Dim iCols As Integer
        Dim iRows As Integer
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim s As String = ""
        Dim oFile As System.IO.StreamWriter
        Dim FS1 As System.IO.FileStream
        Dim FS As System.IO.FileStream

        oFileObject = New Microsoft.VisualBasic.FileIO.FileSystem()
        sDataFilename = ""

        With MainForm.DefInstance
            Select Case icase

                Case 1 ' open file
                    ' The dialog offers CSV files first, with all files as a second choice.
                    .dlgfile.Filter = "Data files (*.csv)|*.csv|All files (*.*)|*.*"
                    If .dlgfile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                        ' The grid is cleared only once the user confirms, so cancelling keeps the
                        ' current data.
                        ClearDataView()
                        sDataFilename = .dlgfile.FileName
                        'fill a data grid
                        FillTablePanel(sDataFilename)
                    End If

                Case 2 ' saveas file
                    .SaveFileDialog1.DefaultExt = "csv"
                    .SaveFileDialog1.Filter = "Data files (*.csv)|*.csv|All files (*.*)|*.*"
                    If (.SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then

                        sDataFilename = .SaveFileDialog1.FileName
                        ' Makes sure the chosen file exists before writing. Create makes an empty
                        ' file, and Append opens an existing one and closes it without change.
                        If (Not Microsoft.VisualBasic.FileIO.FileSystem.FileExists(.SaveFileDialog1.FileName)) Then

                            FS1 = New System.IO.FileStream(.SaveFileDialog1.FileName, System.IO.FileMode.Create)
                            FS1.Close()
                        Else

                            FS = New System.IO.FileStream(.SaveFileDialog1.FileName, System.IO.FileMode.Append)
                            FS.Close()
                        End If
                        ' A StreamWriter built from a path writes from the start, so any earlier
                        ' content of the file is replaced entirely.
                        oFile = New System.IO.StreamWriter(sDataFilename)
                        s = ""

                        ' The header line is written only when headers are visible. NewDataGrid
                        ' hides them, so a file saved from a new grid has no header, and reopening
                        ' it turns its first row into column headers.
                        If .DataGridViewData.ColumnHeadersVisible Then
                            For x = 0 To .DataGridViewData.Columns.Count - 1
                                s = s & .DataGridViewData.Columns(x).HeaderText & ","
                            Next
                            If Len(s) > 0 Then
                                'Strip last char ','
                                s = s.Substring(0, Len(s) - 1)
                                oFile.WriteLine(s)
                            End If
                        End If

                        s = ""
                        ' Each grid row becomes one line. An empty cell adds nothing before its
                        ' comma, so cells "H2" and empty give "H2,," and then "H2," once the last
                        ' comma is stripped. Values are not quoted, and FillTablePanel splits on
                        ' every comma, so a comma inside a cell becomes an extra field on reload.
                        For y = 0 To .DataGridViewData.Rows.Count - 1

                            For x = 0 To .DataGridViewData.Columns.Count - 1
                                ' write cell values for one row - separate with commas 
                                s += .DataGridViewData(x, y).Value & ","
                            Next
                            'Strip last char ','
                            s = s.Substring(0, Len(s) - 1)
                            oFile.WriteLine(s)
                            s = ""
                        Next y
                        oFile.Close()
                    End If
                    .dlgfile.Dispose()
                    '-----------------------------------------------------
                Case 4 ' set to read only
                    ' Flips the grid between read-only and editable on each call.
                    If .DataGridViewData.ReadOnly Then .DataGridViewData.ReadOnly = False Else _
                       .DataGridViewData.ReadOnly = True

                Case 0 'new datagrid

                    NewDataGrid()

                Case 3 'clear grid
                    ClearDataView()

                ' Nothing is done for this value.
                Case 5 'exit grid - just exit operation?

                Case Else
                    'most menu options
            End Select
        End With

    End Sub
    ''' <summary>
    ''' Empties the grid of rows and columns. DataSource is set to Nothing first because the grid's
    ''' Rows.Clear throws while a data source is bound.
    ''' </summary>
    Sub ClearDataView()

        With MainForm.DefInstance
            .DataGridViewData.DataSource = Nothing

            .DataGridViewData.Rows.Clear()
            .DataGridViewData.Columns.Clear()
        End With

    End Sub
    ''' <summary>
    ''' Resets the grid to one column and two rows, leaving header visibility as it was.
    ''' </summary>
    Sub NewDataFile()

        With MainForm.DefInstance
            .DataGridViewData.DataSource = Nothing
            .DataGridViewData.Rows.Clear()
            .DataGridViewData.Columns.Clear()
            .DataGridViewData.ColumnCount = 1
            .DataGridViewData.RowCount = 2
        End With
    End Sub
    ''' <summary>
    ''' Starts an editable grid sized from the numColumns control, with two rows. Headers are
    ''' hidden, so a later save writes no header line, and the group box holding numColumns is made
    ''' visible.
    ''' </summary>
    Sub NewDataGrid()

        With MainForm.DefInstance
            .DataGridViewData.DataSource = Nothing
            .DataGridViewData.Rows.Clear()
            .DataGridViewData.Columns.Clear()
            .grpdatagrid.Visible = True

            .DataGridViewData.ColumnHeadersVisible = False
            .DataGridViewData.ColumnCount = .numColumns.Value
            .DataGridViewData.RowCount = 2
        End With
    End Sub

End Module
