Imports System
Imports System.IO
Imports System.Data
Imports System.Data.Common
Imports system.text.regularexpressions
Imports Microsoft.Win32
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.Compatibility
Imports System.Collections
Imports System.ComponentModel
Imports WMPLib
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

#Region "Declarations"

    Friend WithEvents menuwebsearch As System.Windows.Forms.ToolStripTextBox
    Public WithEvents mnumediaplayer As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Treewebview As System.Windows.Forms.TreeView
    Private appname As String
    Private appargs As String
    Public mnuselect As String
#End Region

    ''' <summary>
    ''' The node text is matched case-insensitively by upper-casing both sides. A name with no
    ''' matching case does nothing. Each match opens a workbook from the spreadsheets folder under
    ''' the startup path.
    ''' </summary>
    Public Sub Cspreadsheet_Setup(ByVal sNode As String, ByVal sParentNode As String, ByVal iCase As Integer)
        Dim message As String = ""

        With MainForm.DefInstance
            Select Case sNode.ToUpper
                Case UCase("xHeat Transfer")
                    chk_user()
                    appname = Application.StartupPath & "\spreadsheets\HeatTransfer.xls"
                    appargs = ""
                    process_start(appname, appargs)

                Case UCase("xPiping")
                    chk_user()
                    appname = Application.StartupPath & "\spreadsheets\Pipeinstr.xls"
                    appargs = ""
                    process_start(appname, appargs)

                Case UCase("xCosting")
                    chk_user()
                    appname = Application.StartupPath & "\spreadsheets\Costing.xls"
                    appargs = ""
                    process_start(appname, appargs)

                Case UCase("xFluid Transfer")
                    chk_user()
                    appname = Application.StartupPath & "\spreadsheets\fluidtransferht.xls"
                    appargs = ""
                    process_start(appname, appargs)

            End Select
        End With

    End Sub
    Private Sub btnspreadsheets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect_previous = UCase("spreadsheets")
        spreadsheet_setup()
        ' Selecting Nodes(0).Nodes(0) needs spreadsheet_setup to have built a root with at least
        ' one child. Otherwise indexing throws.
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(16, "")
    End Sub
    Private Sub btnchemdesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_user()
        appname = Application.StartupPath & "\chemmaths1.exe"
        ' chemmaths1.exe gets one comma-separated argument: a leading code, 15 here and 20 for the
        ' simulator button, followed by strindex.
        appargs = "15," & strindex
        displayinstructions(17, "")
        process_start(appname, appargs)

    End Sub
    Public Sub launchunitspro()
        chk_user()
        appname = Application.StartupPath & "\units.exe"
        appargs = ""
        displayinstructions(19, "")
        process_start(appname, appargs)
    End Sub
    Private Sub btnprosim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        chk_user()
        appname = Application.StartupPath & "\chemmaths1.exe"
        appargs = "20," & strindex
        displayinstructions(18, "")
        process_start(appname, appargs)
    End Sub

    ''' <summary>
    ''' The node text is matched case-insensitively. Only "UnitsPro" and "Spreadsheets" act, and any
    ''' other name does nothing.
    ''' </summary>
    Public Sub Cextprograms(ByVal sNode As String, ByVal sParentNode As String, ByVal iCase As Integer)
        Dim message As String = ""

        With MainForm.DefInstance
            Select Case sNode.ToUpper
                Case UCase("UnitsPro")
                    chk_user()
                    appname = Application.StartupPath & "\units.exe"
                    appargs = ""
                    displayinstructions(19, "")
                    process_start(appname, appargs)

                Case UCase("Spreadsheets")
                    ' mnuselect_previous is set before spreadsheet_setup runs. The tree selection
                    ' then needs a root with at least one child.
                    mnuselect_previous = UCase("spreadsheets")
                    spreadsheet_setup()
                    treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
                    displayinstructions(16, "")
            End Select
        End With

    End Sub
    Public Sub Cunitsprograms(ByVal sNode As String, ByVal sParentNode As String, ByVal iCase As Integer)

        setup_unitset()
        displayinstructions(Enum_INSTRUC.units_set, "")
    End Sub
    Private Sub ncomp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ncomp.TextChanged
        If ncomp.Text <> "" AndAlso Not (IsNothing(ncomp.Text)) AndAlso IsNumeric(ncomp.Text) Then

            ' Text is parsed as Double and then rounded to Short: "3.6" gives 4 and "2.5" gives 2.
            ' Text that is not numeric goes to the Else branch. A value above 32767 throws here.
            comp_count = CShort(CDbl(ncomp.Text))

        Else
            ' An empty box means no components.
            comp_count = 0
        End If

    End Sub

    Private Sub QuitProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitProgramToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CalcToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ChemicalDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect_previous = "&CHEMICAL DATA"
        ' The stored menu names keep the & access-key marker as part of the value.
        mnuselect = "&CHEMICAL DATA"
        chemical_setup("INORGANIC")
        tabmain.SelectTab("Tabchemical")
        treeView1.SelectedNode = treeView1.Nodes(0)
        displayinstructions(Enum_INSTRUC.chemical_data, "")
        chk_user()

    End Sub


    Private Sub EquationSolversToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect_previous = "&EQUATION SOLVERS"
        mnuselect = "&EQUATION SOLVERS"
        equation_solvers_setup()
        tabmain.SelectTab("Tabequations")
        displayinstructions(Enum_INSTRUC.equation_solvers, "")
        chk_user()
        Dim rootNode As TreeNode
        rootNode = treeView1.Nodes(0)
        i_parent_node = 0
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        ' The equations view is filled from the text of the first child of the first root, so
        ' equation_solvers_setup must build at least that node.
        setup_equations(treeView1.SelectedNode.Text, 0, 0, treeView1)



    End Sub

    Private Sub UNITCONVERSIONSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = "&MAIN FUNCTIONS"
        mnuselect_previous = "&MAIN FUNCTIONS"
        setup_units()
        tabmain.SelectTab("Tabunits")
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(Enum_INSTRUC.use_units, "")


    End Sub
    Private Sub SituationSolversToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = "&SITUATION SOLVERS"
        mnuselect_previous = "&SITUATION SOLVERS"

        heat_solvers_setup()
        tabmain.SelectTab("Tabequations")
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(9, "")

    End Sub


    Private Sub InformationalChartsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = "&Informational Charts"
        mnuselect_previous = "&Informational Charts"

        info_chart_setup()
        tabmain.SelectTab("Tabinfocharts")
        displayinstructions(Enum_INSTRUC.info_charts, "")

    End Sub

    ''' <summary>
    ''' The chart in pb1 is moved by holding the left mouse button on it and moving the mouse
    ''' (displayinstructions 4); pb1_down is where the button went down, in pb1's own coordinates.
    ''' </summary>
    Private pb1_down As Point

    Private Sub pb1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb1.MouseDown
        pb1_down = e.Location
    End Sub

    Private Sub pb1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pb1.MouseMove
        If e.Button = MouseButtons.Left Then
            pb1.Left = pb1.Left + e.X - pb1_down.X
            pb1.Top = pb1.Top + e.Y - pb1_down.Y
        End If
    End Sub

    Private Sub ChemicalDesignerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = "CHEMICAL &DESIGNER"
        mnuselect_previous = "CHEMICAL &DESIGNER"
        heat_solvers_setup()
        tabmain.SelectTab("Tabequations")
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(9, "")

    End Sub
    Private Sub ProsimSimulatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = UCase("&Prosim")
        mnuselect_previous = "&PROSIM"

        heat_solvers_setup()
        tabmain.SelectTab("Tabequations")
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(9, "")

    End Sub
    Private Sub ZGraphsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = UCase("&graphs")
        mnuselect_previous = "&graphs"

        heat_solvers_setup()
        tabmain.SelectTab("Tabequations")
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)
        displayinstructions(9, "")
    End Sub
    Private Sub UNitsProToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = UCase("u&nits pro")
        Dim re As Boolean
        re = bol_register
        appname = Application.StartupPath & "\units.exe"
        appargs = ""
        process_start(appname, appargs)
    End Sub
    Private Sub SpreadsheetsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = UCase("spreadsheets")
        mnuselect_previous = UCase("spreadsheets")
        spreadsheet_setup()
        tabmain.SelectTab("Tabextprograms")
        displayinstructions(16, "")
        Dim bol_reg As Boolean
        bol_reg = bol_register
        Dim rootNode As TreeNode
        rootNode = treeView1.Nodes(0)
        treeView1.SelectedNode = treeView1.Nodes(0).Nodes(0)

    End Sub

    Private Sub ChemicalDataFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = UCase("chemical data files")
        mnuselect_previous = UCase("chemical data files")
        Cdatafiles.chemdatafiles_setup()
        tabmain.SelectTab("TABDATAFILES")
        ' This menu selects the first child of the second root, so chemdatafiles_setup must build
        ' at least two roots.
        treeView1.SelectedNode = treeView1.Nodes(1).Nodes(0)
        displayinstructions(Enum_INSTRUC.data_files, "")
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click

        Dim strmainprog As String
        mnuselect = UCase("&help")
        errordisplay("The file version of help is no longer updated and does not have all the latest changes. The file help will still be displayed, but is outdated. For the latest changes view the online documentation. https://www.engsoft.example/helponline.aspx")
        appname = Application.StartupPath & "\help\chwch.chm"
        appargs = ""
        process_start(appname, appargs)

    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        mnuselect = UCase("o&Line help")
        launchie("https://www.engsoft.example/helponline.aspx")
    End Sub
    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        mnuselect = "&UNITSET"
        Dim re As Boolean
        re = bol_register
        setup_unitset()
    End Sub
    ''' <summary>
    ''' Settings shows the Options tree, as the options page does; its SetUnits entry opens the
    ''' number format.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        mnuselect_previous = "extunitset"
        unitsset_setup()
        displayinstructions(Enum_INSTRUC.units_set, "")
    End Sub
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        mnuselect = "&HOME"
        launchie("https://www.engsoft.example")
    End Sub

    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        mnuselect = "&PRODUCTS"

        launchie("https://www.engsoft.example/products.aspx")
    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        mnuselect = "&SUPPORT"
        launchie("https://www.engsoft.example/helponline.aspx")
    End Sub

    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click
        mnuselect = "P&URCHASE"
        Dim link As String
        link = "https://www.engsoft.example/purpage.aspx"
        launchie(link)
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        mnuselect = "&UNLOCK"
        ' The unlock dialog is modal; the main form waits until it closes.
        frmpass.DefInstance.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem21.Click
        mnuselect = "A&BOUT " & UCase(program_name)
        frmabout.DefInstance.ShowDialog()
    End Sub
    Private Sub AudioToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioToolsToolStripMenuItem.Click
        My.Forms.frmsettings.ShowDialog()
    End Sub
    Private Sub AxWindowsMediaPlayer1_CdromBurnError(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_CdromBurnErrorEvent) Handles AxWindowsMediaPlayer1.CdromBurnError
        ' Both labels show the failure, together with the HRESULT the player reported.
        lbstatusburn.Text = "Burn Failed due to .. " & e.ToString & e.hrError.ToString
        lbspacerqd.Text = lbstatusburn.Text
    End Sub


    Private Sub AxWindowsMediaPlayer1_CdromBurnStateChange(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_CdromBurnStateChangeEvent) Handles AxWindowsMediaPlayer1.CdromBurnStateChange
        Try


            Dim cdBurn As WMPLib.IWMPCdromBurn
            Dim cd As WMPLib.IWMPCdrom
            cdBurn = e.pCdromBurn

            Select Case e.wmpbs
                Case WMPLib.WMPBurnState.wmpbsBurning
                    'Disk Writing.
                    progburnbar.Value = cdBurn.burnProgress
                    refreshcontrols(False)
                    ' Reaching 100 while still in the Burning state stops the timer and re-enables
                    ' the controls at once, before any Stopped event arrives.
                    If progburnbar.Value = 100 Then

                        timburning.Stop()
                        refreshcontrols(True)
                        ToolStripbtnburnselectedburn.BackColor = System.Windows.Forms.Control.DefaultBackColor
                    End If
                    lbstatusburn.Text = "Burning Disc ..... " & cdBurn.burnProgress.ToString & " %"


                Case WMPLib.WMPBurnState.wmpbsBusy
                    lbstatusburn.Text = "Disc is Busy ..... "

                Case WMPLib.WMPBurnState.wmpbsDownloading
                    lbstatusburn.Text = "Disc is downloading ..... "

                Case WMPLib.WMPBurnState.wmpbsErasing
                    lbstatusburn.Text = "Disc is Erasing ..... "
                    berase = True
                    refreshcontrols(False)
                    ' No percentage is read while erasing, so the bar stays at 45 until the
                    ' Stopped state sets it to 100.
                    progburnbar.Value = 45
                Case WMPLib.WMPBurnState.wmpbsPreparingToBurn

                    lbstatusburn.Text = "Disc is preparing to burn ..... "

                Case WMPLib.WMPBurnState.wmpbsReady
                    lbstatusburn.Text = "Disc is Ready ..... "

                Case WMPLib.WMPBurnState.wmpbsRefreshStatusPending
                    lbstatusburn.Text = "Refresh Waiting ..... "

                Case WMPLib.WMPBurnState.wmpbsStopped
                    refreshcontrols(True)
                    ' berase is set only in the Erasing state. It tells this Stopped event that it
                    ' ends an erase rather than a burn. It is cleared here so the next stop is
                    ' judged as a burn.
                    If berase Then
                        berase = False


                        lbstatusburn.Text = "Erase Operation is now completed ..  "
                        progburnbar.Value = 100
                    Else

                        timburning.Stop()
                        ' The stop is counted as a good burn only when the last progress shown was
                        ' above 97, that is 98 to 100. Any lower value gets the "may have failed"
                        ' message instead.
                        If progburnbar.Value > 97 Then
                            lbstatusburn.Text = "Operation is now completed .. Disc will eject after burning ..... "
                            ToolStripbtnburnselectedburn.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        Else
                            lbstatusburn.Text = "Operation Burn may have failed .. Disc will eject after burning ..... "
                        End If
                        ' The burn button's colour is reset whatever the burn outcome.
                        ToolStripbtnburnselectedburn.BackColor = System.Windows.Forms.Control.DefaultBackColor
                    End If
                Case WMPLib.WMPBurnState.wmpbsWaitingForDisc
                    lbstatusburn.Text = "Waiting for Disc ..... "

            End Select

            ' lbspacerqd always repeats the latest status text, whichever state arrived.
            lbspacerqd.Text = lbstatusburn.Text
            ' Only the local reference to the burn object is dropped here.
            cdBurn = Nothing
        Catch ex As Exception
            programissue(ex.Message.ToString, "AxWindowsMediaPlayer1_CdromBurnStateChange")

        End Try
    End Sub

    Private Sub timburning_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timburning.Tick
        ' The drive tells the burn's state only when it changes: while the burn runs, its progress
        ' is read here and shown as the Burning state shows it.
        Try
            progburnbar.Value = genfunctions.cdburnfuncs(7, ToolStripcmdburncd.Text.Remove(ToolStripcmdburncd.Text.Length - 1, 1))(0)
            lbstatusburn.Text = "Burning Disc ..... " & progburnbar.Value.ToString & " %"
        Catch ex As Exception
            programissue(ex.Message.ToString, "timburning_Tick")
        End Try
    End Sub


    Private Sub AxWindowsMediaPlayer1_Click(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_ClickEvent) Handles AxWindowsMediaPlayer1.ClickEvent
        Cursor.Show()
    End Sub

    Private Sub AxWindowsMediaPlayer1_MouseDownEvent(ByVal sender As System.Object, ByVal e As AxWMPLib._WMPOCXEvents_MouseDownEvent) Handles AxWindowsMediaPlayer1.MouseDownEvent
        Try


            Cursor.Show()

            ' In the player's mouse events, a button value of 2 is the right button. It opens the
            ' context menu at the click point, in the sender's coordinates.
            If e.nButton = 2 Then

                mnumediaplayer.Show(CType(sender, Control), e.fX, e.fY)

                mnumediaplayer.BringToFront()

            End If

            If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then

            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "AxWindowsMediaPlayer1_MouseDownEvent")

        End Try
    End Sub
    Public ReadOnly Property driveSpecifier() As String Implements WMPLib.IWMPCdrom.driveSpecifier
        Get

        End Get
    End Property

    Public Sub eject() Implements WMPLib.IWMPCdrom.eject

    End Sub

    Public ReadOnly Property Playlist() As WMPLib.IWMPPlaylist Implements WMPLib.IWMPCdrom.Playlist
        Get

        End Get
    End Property


    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        Dim icnt As Int32
        Dim s As String
        Try
            If lstmusicplay.Items.Count > 0 Then
                icnt = lstmusicplay.Items.Count + 1
            Else
                icnt = 0

            End If

            For Each s In OpenFileDialog1.FileNames
                ' Each selected file's full path becomes one list item, added after any existing
                ' items.
                lstmusicplay.Items.Add(s)
            Next

        Catch ex As Exception
            programissue(ex.Message.ToString, "OpenFileDialog1_FileOk")
        End Try

    End Sub

    ''' <summary>
    ''' This handler and treenetwork_DragEnter are both attached to treenetwork.DragEnter, so the
    ''' Effect set here can be overwritten by the other one.
    ''' </summary>
    Private Sub lstcurrentplay_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treenetwork.DragEnter
        Try


            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                e.Effect = DragDropEffects.All
            ElseIf e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "lstcurrentplay_DragEnter")
        End Try
    End Sub
    Public Sub treenetwork_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles treenetwork.ItemDrag
        ' The drag is started from lstmusicplay, but the payload is the dragged treenetwork node,
        ' offered as a move.
        lstmusicplay.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
    Private Sub Treewebview_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles Treewebview.AfterLabelEdit
        Try
            ' e.Label is Nothing when the edit is cancelled or the text is left unchanged. Or
            ' evaluates both sides, so Trim then throws, and the NullReferenceException catch
            ' below ends the handler quietly: nothing is renamed and nothing is saved.
            If e.Label = "" Or e.Label.Trim.Length = 0 Then

                errordisplay("Label name can not be empty! Please enter a non empty name.")
                e.CancelEdit = True
                Exit Sub
            End If
            ' Text and Name are both set to the new label so that the node's key matches what is
            ' shown. The whole tree is then written out.
            e.Node.EndEdit(False)
            e.Node.Text = e.Label
            e.Node.Name = e.Label
            Me.Treewebview.Refresh()

            Call GetAllNodes_savefile(Me.Treewebview)
        Catch nullref As System.NullReferenceException

        Catch ex As Exception
            programissue(ex.Message.ToString, "Treewebview_AfterLabelEdit")
        End Try
    End Sub
    Private Sub Treewebview_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub
    Public Sub Treewebview_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles Treewebview.ItemDrag
        ' The drag is started through menuwebsearch, but the payload is the dragged web tree node.
        menuwebsearch.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
    Public Sub Treewebview_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Treewebview.DragEnter
        Try
            ' Dragged text is copied. Every other payload, including nodes from this tree, is
            ' offered as a move.
            If e.Data.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then

                e.Effect = System.Windows.Forms.DragDropEffects.Copy
            Else
                e.Effect = System.Windows.Forms.DragDropEffects.Move
            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "Treewebview_DragEnter")
        End Try
    End Sub

    Public Sub treenetwork_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treenetwork.DragEnter
        e.Effect = System.Windows.Forms.DragDropEffects.Move
    End Sub
    ''' <summary>
    ''' Dropped tree nodes are ignored. A file drop adds each path under the node beneath the
    ''' cursor. A text drop adds the text there, or as a new root when the cursor is over empty
    ''' space.
    ''' </summary>
    Public Sub Treewebview_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Treewebview.DragDrop

        Dim myFiles As ArrayList
        Dim myarray As New ArrayList
        Dim myfiles2 As ArrayList = New ArrayList()
        Dim mycnt As Integer = 0
        Try


            'Direction is to MYPC
            If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then

            ElseIf e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then


                Dim senderTree As System.Windows.Forms.TreeView
                Dim newnode As TreeNode
                Dim targetPoint As Point
                Dim s As String()
                senderTree = CType(sender, System.Windows.Forms.TreeView)

                Dim coord As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
                ' e.X and e.Y are screen coordinates. GetNodeAt needs client coordinates, so the
                ' point is converted first.
                targetPoint = senderTree.PointToClient(coord)
                newnode = (CType(sender, TreeView)).GetNodeAt(targetPoint)

                If IsNothing(newnode) Then
                    ' A drop on empty space creates a root with key "Web" and text
                    ' "NewUserSection" to hold the dropped paths.
                    newnode = Treewebview.Nodes.Add("Web", "NewUserSection")
                End If
                ' A FileDrop payload is a string array of the full paths, one for each dropped
                ' item.
                s = CType(e.Data.GetData("FileDrop", False), String())
                For mycnt = 0 To s.Length - 1
                    If IsNothing(newnode) Then
                        Treewebview.Nodes.Add(s(mycnt))
                    Else
                        newnode.Nodes.Add(s(mycnt), s(mycnt))
                    End If

                Next

            ElseIf e.Data.GetDataPresent(System.Windows.Forms.DataFormats.Text) Then
                Dim senderTree As System.Windows.Forms.TreeView
                Dim newnode As TreeNode
                Dim targetPoint As Point
                Dim s As String
                senderTree = CType(sender, System.Windows.Forms.TreeView)
                Dim coord As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
                targetPoint = senderTree.PointToClient(coord)


                newnode = (CType(sender, TreeView)).GetNodeAt(targetPoint)
                s = CType(e.Data.GetData(System.Windows.Forms.DataFormats.Text), String)
                If IsNothing(newnode) Then
                    Treewebview.Nodes.Add(s)
                Else
                    newnode.Nodes.Add(s, s)
                End If
            End If


        Catch ex As Exception
            programissue(ex.Message.ToString, "Treewebview_DragDrop")
        End Try
    End Sub

    ''' <summary>
    ''' A dropped file is added as it is. A dropped folder adds its own files and the files of its
    ''' immediate subfolders only, one level deep. Folder entries are kept only when the first
    ''' element of checkext's result is True. Each node's key and text are the full path. Dropped
    ''' tree nodes are ignored.
    ''' </summary>
    Public Sub treenetwork_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treenetwork.DragDrop

        Dim myFiles As ArrayList
        Dim myarray As New ArrayList
        Dim myfiles2 As ArrayList = New ArrayList()
        Dim mycnt As Integer = 0

        Try
            'Direction is to MYPC
            If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", False) Then

            ElseIf e.Data.GetDataPresent(System.Windows.Forms.DataFormats.FileDrop) Then


                Dim senderTree As System.Windows.Forms.TreeView
                Dim newnode As TreeNode
                Dim targetPoint As Point
                Dim s As String()
                senderTree = CType(sender, System.Windows.Forms.TreeView)

                Dim coord As System.Drawing.Point = New System.Drawing.Point(e.X, e.Y)
                targetPoint = senderTree.PointToClient(coord)
                newnode = (CType(sender, TreeView)).GetNodeAt(targetPoint)

                If IsNothing(newnode) Then
                    ' A drop on empty space creates a new root with key "MYPC" and text
                    ' "unknown1", and the dropped items go under it.
                    newnode = treenetwork.Nodes.Add("MYPC", "unknown1")
                End If
                s = CType(e.Data.GetData("FileDrop", False), String())
                For mycnt = 0 To s.Length - 1
                    If File.Exists(s(mycnt)) Then
                        newnode.Nodes.Add(s(mycnt), s(mycnt))
                    ElseIf Directory.Exists(s(mycnt)) Then

                        Try

                            Dim allFiles() As String = Directory.GetFiles(s(mycnt))
                            Dim xfname As String
                            For Each xfname In allFiles
                                myarray = checkext(xfname)
                                If CBool(myarray.Item(0)) Then

                                    newnode.Nodes.Add(xfname, xfname)
                                End If
                            Next

                            Dim allDirs() As String = Directory.GetDirectories(s(mycnt))
                            Dim xdname As String
                            For Each xdname In allDirs
                                allFiles = Directory.GetFiles(xdname)
                                For Each xfname In allFiles
                                    myarray = checkext(xfname)
                                    If CBool(myarray.Item(0)) Then

                                        newnode.Nodes.Add(xfname, xfname)

                                    End If
                                Next
                            Next

                        Catch exc As UnauthorizedAccessException
                            'this exception could be thrown if the user 
                            'dragged some folder that he/she does not 
                            'have read/list contents permission on
                            'Don’t add the folder

                        End Try
                    End If
                Next

            End If

        Catch ex As Exception
            programissue(ex.Message.ToString, "treenetwork_DragDrop")
        End Try
    End Sub
    Public Sub Treewebview_Dragover(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)

        Exit Sub


    End Sub

    Private Sub Treewebview_NodeMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs)

        Exit Sub

    End Sub


    Public Sub treenetwork_Dragover(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treenetwork.DragOver

    End Sub
    Private Sub Treenetwork_NodeMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles treenetwork.NodeMouseHover


    End Sub


End Class
