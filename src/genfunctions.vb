Imports System.IO
Imports WMPLib
Imports AxWMPLib
Module genfunctions
    ''' <summary>
    ''' Starts with a fixed label, and cdromdrives appends each drive specifier and a space to this
    ''' same field on every call, so a second call repeats the letters after the first set instead
    ''' of starting over.
    ''' </summary>
    Public MyDriveSpecifiers As String = "Drive letters found:  "
    ''' <summary>
    ''' Count of CD drives the player reports, set in genMain; getdrives and cdromdrives loop from 0
    ''' to numDrives - 1, so before genMain runs they see no player drives at all.
    ''' </summary>
    Public numDrives As Integer = 0
    Public arrdrives As New ArrayList
    ''' <summary>
    ''' Names of every playlist in the player's library, refilled by genMain and by updateplaylist
    ''' from Getplaymusiclist.
    ''' </summary>
    Public arrmuslist As New ArrayList
    ''' <summary>
    ''' Each entry is an extension followed by one flag character, and checkext only accepts an
    ''' extension whose flag is 1: with an entry "mp31", a file ending in ".MP3" is playable, while
    ''' "mp30" would leave it out. The array must be assigned before checkext runs.
    ''' </summary>
    Public arrextensions() As String
    Public arrdontplay As New ArrayList
    ''' <summary>
    ''' These startup flags hold 1 for on and any other value for off: iautostart sets the player's
    ''' autoStart, iplaynow loads regdlist into the music list at startup, and ialsontop keeps the
    ''' form on top.
    ''' </summary>
    Public iautostart As Integer
    ''' <summary>
    ''' Name of the playlist genMain selects in the playlist combo and, when iplaynow is 1, loads
    ''' into the music list view; the value "Select MusicList" is treated as no choice.
    ''' </summary>
    Public regdlist As String
    Public iplaynow As Integer
    Public ihidemenu As Integer
    Public imouseclick As Integer
    Public imousedclick As Integer
    Public iautoadd As Integer
    Public ialsontop As Integer
    ''' <summary>
    ''' Name of the player playlist used as the play queue: playmusiclist empties or creates it and
    ''' refills it, play_the_playlist plays it, and removeplaymusiclist deletes entries from it.
    ''' </summary>
    Public sdefplaylist As String = "chemdefault"
    ''' <summary>
    ''' Name of a second playlist that removeplaymusiclist also strips of removed sources, but only
    ''' when the playlist named by sdefplaylist exists.
    ''' </summary>
    Public splayinglist As String = ""
    ''' <summary>
    ''' Filled with "name :: value" strings, one per attribute of the playing item, by
    ''' play_current_item_info, then read by updateinfo on each progress update.
    ''' </summary>
    Public arrcurrrentitem As New ArrayList
    ''' <summary>
    ''' Encoder choice read by genMain: 0 ticks the WAV option, 1 and 2 both tick the LAME option,
    ''' and other values leave both options as they are.
    ''' </summary>
    Public enccoderval As Integer = 0
    Public regprolist As String
    Public arrprocolsweb() As String
    ''' <summary>
    ''' Name of the player playlist that burnlist fills, rtnplaylistdata measures and cdburnfuncs
    ''' case 3 writes to disc.
    ''' </summary>
    Public sdefburnlist As String = "chemburnitlist"
    Public arrcddrives As New ArrayList
    Public sriplocation As String = ""
    ''' <summary>
    ''' rtnplaylistdata divides the burn list's total bytes by this value to get the percentage
    ''' used; while it is 0 the percentage stays 0 and the list counts as fitting.
    ''' </summary>
    Public burndiscfreespace As Long = 0 'Bytes
    Public isurscript As Integer = 1
    Public strhome As String = "https://home.example/"
    Public icache As Integer
    Public irecentvisits As Integer
    Public ichkdrag As Integer
    Public ichksearch As Integer
    Public ichkshortcut As Integer
    Public berase As Boolean = False
    Public arrayfileslist As ArrayList = New ArrayList()
    ''' <summary>
    ''' Reset to 0 and summed over the burn list's file sizes on each rtnplaylistdata call; audio CD
    ''' tracks add nothing.
    ''' </summary>
    Public ltotalfilesize As Long = 0
    Public iorientmain As Integer = 0
    Public iwebdbclk As Integer = 0

    ''' <summary>
    ''' Set to True right after the player first answers in genMain, and no routine in this module
    ''' sets it back; genMain reads the playlist library only while it is True.
    ''' </summary>
    Public bmediaplayer As Boolean = False

    ''' <summary>
    ''' Prepares the main form once the player control is loaded, moving menupbar from 5 to 100 as
    ''' it goes. The order matters: numDrives must be read from the player before getdrives(True)
    ''' builds the CD list, and the playlist combo must be filled before iplaynow can load regdlist.
    ''' Any exception stops setup where it happened and is reported under "Main".
    ''' </summary>
    Public Sub genMain()
        Dim bscript As Boolean = False
        Dim rKey As Microsoft.Win32.RegistryKey = Nothing
        Dim ssubkey As String
        Dim sscriptkey As String
        Dim sversion As String
        Dim sscriptvalue As String
        Dim shome As String


        Dim cmbsbasewebpages As New ToolStripComboBox

        Dim theCombobox As ComboBox
        theCombobox = New ComboBox

        Dim cbmburn As New ToolStripComboBox
        Dim cmbcdrom As New ToolStripComboBox
        Dim sKeyName As String
        ssubkey = "SOFTWARE\Microsoft\MediaPlayer\PlayerUpgrade"
        Dim subKey As Microsoft.Win32.RegistryKey = Nothing
        Dim spverion As String
        Dim skeyvalue As String
        spverion = "False"

        Try


            With MainForm.DefInstance
                .menupbar.Value = 5
                ' If the player cannot be reached this line throws, the handler reports it, and
                ' nothing after it runs, so bmediaplayer stays False and the combos keep their
                ' earlier contents.
                numDrives = .AxWindowsMediaPlayer1.cdromCollection.count  ' Gets the number of CD/DVD drives in the system.
                ' The player answered, so it is installed.
                bmediaplayer = True
                .toolstripav.ImageList = .ImageList2

                .WebBrowser2.Dock = System.Windows.Forms.DockStyle.Fill
                .AxWindowsMediaPlayer1.Dock = DockStyle.Fill
                .ToolStripburn.ImageList = .ImageList2
                .ToolStriprip.ImageList = .ImageList2
                frmviewsource.mnuviewsource.ImageList = .ImageList2
                frmviewsource.ToolStripbtnsave.ImageIndex = 76
                frmviewsource.ToolStripbtncopy.ImageIndex = 64

                ' The player's balance runs from -100 to 100 and the up-down shows tenths of that,
                ' so a balance of 50 shows as 5 and -30 as -3; a balance of 0 is copied as it is.
                .ToolStripPBvolume.Value = .AxWindowsMediaPlayer1.settings.volume
                If .AxWindowsMediaPlayer1.settings.balance = 0 Then
                    .balupdown.Value = .AxWindowsMediaPlayer1.settings.balance
                Else
                    .balupdown.Value = .AxWindowsMediaPlayer1.settings.balance / 10
                End If

                ' With the player's own controls hidden, playback is driven through the form's
                ' tool strips and through the mnumediaplayer context menu set below.
                .AxWindowsMediaPlayer1.uiMode = "none" 'none min or full
                .AxWindowsMediaPlayer1.enableContextMenu = True
                .AxWindowsMediaPlayer1.contextMenuStrip = .mnumediaplayer

                .menupbar.Value = 15
                ' Two passes over the system drives: every drive root goes into arrdrives, then
                ' only CD drives, merged with the player's CD drives, go into arrcddrives for both
                ' CD combos.
                arrdrives = getdrives(False)
                .menupbar.Value = 20
                arrcddrives = getdrives(True)
                cbmburn = .ToolStripcmdburncd
                ' Index 0 of the burn combo is "[Select]", so drive names start at index 1. The
                ' CD-ROM combo has no such entry, and its index 0 is the first drive. Both are
                ' filled afresh on each visit.
                cbmburn.Items.Clear()
                cbmburn.Items.Add("[Select]")
                For Each smstr As String In arrcddrives
                    cbmburn.Items.Add(smstr)
                Next
                .menupbar.Value = 40
                ' Leaves the burn combo on "[Select]", so a burn drive is only chosen when the
                ' user picks one.
                cbmburn.SelectedIndex = 0
                cmbcdrom = .ToolStripcmdcdrom
                cmbcdrom.Items.Clear()
                For Each smstr As String In arrcddrives
                    cmbcdrom.Items.Add(smstr)
                Next
                ' With no CD drive the combo stays empty and unselected.
                If cmbcdrom.Items.Count > 0 Then cmbcdrom.SelectedIndex = 0


                .menupbar.Value = 60
                Dim ccl() As Control

                ' Searches the media tab and all its nested controls for a control named
                ' WebBrowser2; the browser setup only runs when one is found, enabling it first if
                ' it was disabled.
                ccl = .TabControl1.TabPages("tabmedia").Controls.Find("WebBrowser2", True)
                If ccl.Length > 0 Then
                    If ccl(0).Enabled = False Then
                        ccl(0).Enabled = True
                    End If

                    .setwebvalues(MainForm.DefInstance.WebBrowser2)

                End If


                Select Case enccoderval
                    Case 0
                        .radoptwav.Checked = True
                    Case 1
                        .radoptlame.Checked = True
                    Case 2
                        .radoptlame.Checked = True
                End Select

                If ialsontop = 1 Then
                    .TopMost = True
                Else
                    .TopMost = False
                End If
                If iautostart = 1 Then
                    .AxWindowsMediaPlayer1.settings.autoStart = True
                Else
                    .AxWindowsMediaPlayer1.settings.autoStart = False
                End If
                .menupbar.Value = 80


                'always get all playlist names
                cmbsbasewebpages = .cmdmlists
                cmbsbasewebpages.Items.Clear()
                If bmediaplayer Then
                    arrmuslist = Getplaymusiclist()

                    ' r counts positions while the names are added, and ir keeps the position of
                    ' the name equal to regdlist; with names "a", "b", "c" and regdlist "b", ir
                    ' ends as 1 and index 1 is selected. If the name appears twice, the later
                    ' position wins.
                    Dim r As Integer = 0
                    Dim ir As Integer = 0
                    Dim bexists As Boolean = False
                    For Each sname As String In arrmuslist
                        cmbsbasewebpages.Items.Add(sname)
                        If regdlist = sname Then
                            ir = r
                            bexists = True
                        End If
                        r = r + 1
                    Next
                    If bexists Then
                        cmbsbasewebpages.SelectedItem = regdlist
                        cmbsbasewebpages.SelectedIndex = ir
                    End If

                    ' An empty library gets a single placeholder entry so the combo always has a
                    ' selection, and a library that lacks regdlist falls back to its first
                    ' playlist.
                    If cmbsbasewebpages.Items.Count = 0 Then
                        cmbsbasewebpages.Items.Add("No Playlists Exists")
                        cmbsbasewebpages.SelectedIndex = 0
                    ElseIf bexists = False Then
                        cmbsbasewebpages.SelectedIndex = 0
                    End If

                Else
                    cmbsbasewebpages.Items.Add("No Playlists Exists")
                    cmbsbasewebpages.SelectedIndex = 0
                End If

                .menupbar.Value = 90
                If iplaynow = 1 Then

                    ' Loads the saved playlist's tracks into lstmusicplay through pmusiclist,
                    ' skipping the "Select MusicList" placeholder that updateplaylist puts at the
                    ' top of the combo.
                    If regdlist <> "Select MusicList" And cmbsbasewebpages.SelectedText <> "No Playlists Exists" Then
                        pmusiclist(regdlist)
                    End If
                End If
                If ihidemenu = 1 Then

                End If

                cleardisplayres()
                .menupbar.Value = 100

            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "Main")
        End Try
    End Sub

    ''' <summary>
    ''' Every handler in the module funnels through here, so messages reach errordisplay as "source
    ''' : message", for example "getdrives : " followed by the exception text.
    ''' </summary>
    Public Sub programissue(strerror As String, ByVal strmain As String)
        errordisplay(strmain & " : " & strerror)
    End Sub
    ''' <summary>
    ''' Appends to MyDriveSpecifiers rather than to a fresh string: with drives D: and E: the first
    ''' call returns "Drive letters found:  D: E: " and a second call adds "D: E: " again. Returns
    ''' an empty string when the player throws.
    ''' </summary>
    Public Function cdromdrives() As String
        Dim retval As String
        Try
            For i As Integer = 0 To numDrives - 1
                MyDriveSpecifiers += MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(i).driveSpecifier
                MyDriveSpecifiers += " "
            Next
            retval = MyDriveSpecifiers
        Catch ex As Exception
            programissue(ex.Message.ToString, "cdromdrives")
            retval = ""
        End Try
        Return retval
    End Function
    ''' <summary>
    ''' Takes the player's CD playlist for the drive at position idrive in cdromCollection. The
    ''' lookup sits before the Try, so a bad index throws to the caller instead of being reported
    ''' here.
    ''' </summary>
    Public Function cdplaylist(ByVal idrive As Integer, ByVal bplaylist As Boolean) As ArrayList
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(idrive).playlist
        Dim numTracks As Integer = currentPlaylist.count
        Dim tracks(numTracks) As String
        Dim numattributes As Integer
        Dim arrstrinfo As New ArrayList
        Dim arrstr As New ArrayList
        Try

            If bplaylist Then

                For i As Integer = 0 To currentPlaylist.count - 1
                    tracks(i) = currentPlaylist.Item(i).name
                    tracks(i) = currentPlaylist.getItemInfo(currentPlaylist.attributeName(i))
                Next

            Else
                Dim j As Integer
                ' Create the list of tracks from the currently selected playlist. 
                For i As Integer = 0 To currentPlaylist.count - 1
                    For j = 0 To currentPlaylist.Item(i).attributeCount - 1 Step 1
                    Next
                Next

            End If
            Return arrstr

        Catch ex As Exception
            programissue(ex.Message.ToString, "cdplaylist")
            Return arrstr
        End Try
    End Function
    ''' <summary>
    ''' Runs one disc operation on the drive whose specifier is idrive, chosen by iburn: 0 erase, 1
    ''' disc info, 2 capability checks, 3 start burn, 4 stop burn, 7 burn progress, 8 open tray.
    ''' Only cases 1, 2 and 7 fill the returned list; every other value returns it empty. The drive
    ''' lookup is outside the Try, so an unknown specifier throws to the caller.
    ''' </summary>
    Public Function cdburnfuncs(iburn As Integer, idrive As String) As ArrayList
        Dim IWMPCD As IWMPCdromBurn
        Dim bplaylist(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arr As New ArrayList
        Dim arrbool As ArrayList
        Dim response As Integer = 0

        IWMPCD = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(idrive)
        arr = New ArrayList
        With IWMPCD
            Try
                Select Case iburn
                    Case 0
                        'Erases the rewritable compact disc in the drive that is specified by driveSpecifier.
                        If IWMPCD.isAvailable("Erase") = True Then
                            ' Erasing waits for a Yes answer; any other answer leaves the disc
                            ' untouched.
                            response = MsgBox("Are you sure you want to ERASE the CDRom disc ?", MsgBoxStyle.YesNo)
                            Select Case response
                                Case vbYes
                                    IWMPCD.erase()
                                Case vbNo

                            End Select
                        End If


                    Case 1
                        ' Case 1 returns four values in a fixed order, available time, blank flag,
                        ' free space and total space, and callers read them by position.
                        arr.Add(IWMPCD.getItemInfo("AvailableTime"))
                        arr.Add(IWMPCD.getItemInfo("Blank"))
                        arr.Add(IWMPCD.getItemInfo("FreeSpace"))
                        arr.Add(IWMPCD.getItemInfo("TotalSpace"))
                    Case 2
                        ' Case 2 returns four flags in the order Burn, Disc, Erase, Write,
                        ' matching the names passed to isAvailable.
                        arr.Add(IWMPCD.isAvailable("Burn"))
                        arr.Add(IWMPCD.isAvailable("Disc"))
                        arr.Add(IWMPCD.isAvailable("Erase"))
                        arr.Add(IWMPCD.isAvailable("Write"))
                    Case 3
                        'Starts the burn operation.
                        Dim y As AxWindowsMediaPlayer = MainForm.DefInstance.AxWindowsMediaPlayer1


                        ' The burn source is the first playlist named by sdefburnlist, which
                        ' burnlist fills; if no playlist has that name, Item(0) throws and the
                        ' handler reports it without starting anything.
                        bplaylist(0) = y.playlistCollection.getByName(sdefburnlist)

                        IWMPCD.burnPlaylist = bplaylist(0).Item(0)
                        ' make sure there is something to write....
                        If IWMPCD.burnPlaylist.count > 0 Then
                            IWMPCD.label = MainForm.DefInstance.txtcdvolume.Text
                            If MainForm.DefInstance.raddata.Checked = True Then
                                IWMPCD.burnFormat = WMPBurnFormat.wmpbfDataCD
                            Else
                                IWMPCD.burnFormat = WMPBurnFormat.wmpbfAudioCD
                            End If

                            ' Refreshes the drive state first so the capability checks and the
                            ' blank test below read the disc that is in the tray now.
                            IWMPCD.refreshStatus()

                            If IWMPCD.isAvailable("Burn") And
                                IWMPCD.isAvailable("write") And
                                IWMPCD.isAvailable("Disc") And
                                IWMPCD.getItemInfo("Blank") = True Then

                                ' A burn starts only from the ready or stopped states; when it
                                ' starts, the burn combo is disabled, timburning runs and the burn
                                ' button turns green, and case 4 stops the timer and resets the
                                ' colour.
                                If (IWMPCD.burnState = WMPBurnState.wmpbsReady) Or (IWMPCD.burnState = WMPBurnState.wmpbsStopped) Then
                                    MainForm.DefInstance.ToolStripcmdburncd.Enabled = False
                                    IWMPCD.startBurn()
                                    Call MainForm.DefInstance.timburning.Start()
                                    'change color of button to green

                                    MainForm.DefInstance.ToolStripbtnburnselectedburn.BackColor = Color.Green

                                End If
                            Else
                                MsgBox("Burn process can not start,. Check that a blank CDrom has been inserted.", MsgBoxStyle.Exclamation)
                            End If

                        End If

                    Case 4  'stopburn
                        'Stops the burn operation.
                        If IWMPCD.burnState = WMPBurnState.wmpbsBurning Then
                            ' Only acts during an active burn, so a stop request at any other time
                            ' changes nothing.
                            IWMPCD.stopBurn()
                            Call MainForm.DefInstance.timburning.Stop()
                            MainForm.DefInstance.ToolStripbtnburnselectedburn.BackColor = System.Windows.Forms.Control.DefaultBackColor
                        End If

                    Case 5

                    Case 6  'eject cdrom drive

                    Case 7  'progressbar info
                        'Returns the percentage of the burn process completed.
                        arr.Add(IWMPCD.burnProgress)

                    Case 8  'Opens the CD tray.
                        ' The tray is not opened while the drive is burning or erasing.
                        If IWMPCD.burnState <> WMPBurnState.wmpbsBurning Then
                            If IWMPCD.burnState <> WMPBurnState.wmpbsErasing Then
                                MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.getByDriveSpecifier(idrive).eject()
                            End If
                        End If

                End Select
            Catch exa As Exception
                programissue(exa.Message.ToString, "cdburnfuncs")
            End Try
        End With
        Return arr

    End Function
    ''' <summary>
    ''' Returns drive root names such as "C:\" from DriveInfo; with bcdrom True only CD-ROM drives,
    ''' plus any player CD drive not already listed. The local list hides the module field of the
    ''' same name, so the caller decides where the result goes.
    ''' </summary>
    Public Function getdrives(ByVal bcdrom As Boolean) As ArrayList
        Dim arrdrives As New ArrayList

        Try

            For Each drive As DriveInfo In DriveInfo.GetDrives()
                If bcdrom Then
                    If drive.DriveType = DriveType.CDRom Then
                        arrdrives.Add(drive.Name)
                    End If
                Else
                    arrdrives.Add(drive.Name)
                End If
            Next
            If bcdrom Then
                ' The player's CD drives that the system does not list as CD-ROM drives.
                For i As Integer = 0 To numDrives - 1
                    ' Player specifiers have no trailing backslash, so "D:" becomes "D:\" to match
                    ' DriveInfo names and let Contains skip drives already found.
                    Dim sdrive As String = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(i).driveSpecifier & "\"
                    If Not arrdrives.Contains(sdrive) Then arrdrives.Add(sdrive)
                Next
            End If
            Return arrdrives
        Catch ex As Exception
            programissue(ex.Message.ToString, "getdrives")
            Return arrdrives
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds treenetwork, treedrives and treeburn from scratch. Each gets a "Disk Drives" root
    ''' holding the ready drives as "C:\-Label" and the network connections that WMI reports;
    ''' treenetwork then gets the user groups stored in treeuser.txt, which GetAllNodes_savefile
    ''' writes. The file is created holding one "UserDefined" header when missing.
    ''' </summary>
    Public Sub filltreenetwork()
        Dim arrfiles As New ArrayList
        Dim sr As StreamReader
        Dim icntposx As Integer
        Dim foundnode As TreeNode
        Dim Foundnode1 As TreeNode
        Dim foundnode2 As TreeNode
        Dim mybaseobject As System.Management.ManagementObject
        Dim snodename As String
        Dim stxtname As String
        Dim objectInfoCollection As System.Management.ManagementObjectSearcher
        Dim snetworkpath As String
        Dim sdisplaypath As String
        Dim slength As Integer
        Dim strdisplayname As String
        Dim nodefound As TreeNode
        Dim nodefound1 As TreeNode
        Dim snewfilename As String
        Dim snewfile As String
        Dim iwrite As Integer
        Dim ntdrives As TreeNode
        Dim ntdrives1 As TreeNode
        Dim ntdrives2 As TreeNode
        Try
            MainForm.DefInstance.treenetwork.Nodes.Clear()
            MainForm.DefInstance.treedrives.Nodes.Clear()
            MainForm.DefInstance.treeburn.Nodes.Clear()
            arrfiles = New ArrayList


            Foundnode1 = MainForm.DefInstance.treenetwork.Nodes.Add("MYPC", "Disk Drives")
            ntdrives = MainForm.DefInstance.treedrives.Nodes.Add("pc", "Disk Drives")


            ntdrives1 = MainForm.DefInstance.treeburn.Nodes.Add("pc", "Disk Drives")

            ' Drives that are not ready are left out, since their volume label cannot be read;
            ' each node's key is the drive root, and the three trees get identical drive nodes.
            For Each drive As DriveInfo In DriveInfo.GetDrives()
                If drive.IsReady Then
                    foundnode = Foundnode1.Nodes.Add(drive.ToString, drive.ToString + "-" + drive.VolumeLabel.ToString)
                    ntdrives2 = ntdrives.Nodes.Add(drive.ToString, drive.ToString + "-" + drive.VolumeLabel.ToString)

                    foundnode2 = ntdrives1.Nodes.Add(drive.ToString, drive.ToString + "-" + drive.VolumeLabel.ToString)

                End If
            Next
            ' Each Win32_NetworkConnection row adds its Name as both key and text under the same
            ' root in all three trees.
            objectInfoCollection = New System.Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkConnection")

            For Each mybaseobject In objectInfoCollection.Get()

                foundnode = Foundnode1.Nodes.Add(mybaseobject("Name").ToString, mybaseobject("Name").ToString)

                ntdrives2 = ntdrives.Nodes.Add(mybaseobject("Name").ToString, mybaseobject("Name").ToString)

                foundnode2 = ntdrives1.Nodes.Add(mybaseobject("Name").ToString, mybaseobject("Name").ToString)


            Next

            nodefound = New TreeNode
            snewfilename = "treeuser.txt"
            snewfile = Application.StartupPath & "\avfiles\"
            Dim snewtempfilename As String = "treeusertemp.txt"


            nodefound1 = New TreeNode


            If File.Exists(snewfile & snewfilename) Then

            Else
                Dim sw1 As StreamWriter
                sw1 = File.CreateText(snewfile & snewfilename)
                sw1.WriteLine("Header:" & "UserDefined")

                sw1.Close()
            End If

            sr = File.OpenText(snewfile & snewfilename)
            While Not sr.EndOfStream
                sdisplaypath = sr.ReadLine

                ' Header lines start a new top-level node; the seven characters of "Header:" are
                ' skipped, so "Header:UserDefined" gives a node keyed and labelled "UserDefined".
                If sdisplaypath.Contains("Header:") Then
                    slength = "Header".Length + 1
                    strdisplayname = sdisplaypath.Substring(slength, sdisplaypath.Length - slength)
                    nodefound = MainForm.DefInstance.treenetwork.Nodes.Add(strdisplayname, strdisplayname)

                End If

                If sdisplaypath.Contains("Cname:") Then
                    ' A "Cname:" line carries the child's key, then "ctextnode:", then its text,
                    ' split at the last marker: "Cname:k1ctextnode:My Music" adds a child keyed
                    ' "k1" and shown as "My Music" under the latest header. A line without the
                    ' marker throws, and the handler ends the load there.
                    icntposx = sdisplaypath.LastIndexOf("ctextnode:")
                    snodename = sdisplaypath.Substring("Cname:".Length, icntposx - "Cname:".Length)
                    stxtname = sdisplaypath.Substring(icntposx + "ctextnode:".Length, sdisplaypath.Length - (icntposx + "ctextnode:".Length))
                    foundnode = nodefound.Nodes.Add(snodename, stxtname)
                End If

            End While

            sr.Close()

        Catch ex As Exception
            programissue(ex.Message.ToString, "filltreenetwork")
        End Try

    End Sub

    ''' <summary>
    ''' Splits a player source into a list of the file name followed by its directory. Strings of
    ''' four characters or fewer give an empty list. wmpcd sources become a "TrackNN.cda" name with
    ''' the drive specifier, wmpdvd sources an .ifo name with the content directory, and anything
    ''' else is cut at its last slash or backslash.
    ''' </summary>
    Public Function rtnnameandpath(filenameandpath As String) As ArrayList
        Dim arrret As New ArrayList
        Dim arrreturn As New ArrayList
        Dim gpaths As New ArrayList
        Try
            If filenameandpath.Length > 4 Then
                If filenameandpath.Substring(0, 3) = "wmp" Then 'wmp:wmpcd://
                    Dim sdrivespecified As String
                    If filenameandpath.Substring(0, 5) = "wmpcd" Then
                        sdrivespecified = filenameandpath.Substring(filenameandpath.IndexOf("://") + 3, filenameandpath.LastIndexOf("/") - (filenameandpath.IndexOf("://") + 3))
                        Dim strsearch As String = filenameandpath.Substring(filenameandpath.LastIndexOf("/") + 1, filenameandpath.Length - (filenameandpath.LastIndexOf("/")) - 1)
                        arrreturn = get_cd_info(CInt(sdrivespecified), CInt(strsearch))
                        arrret.Add(arrreturn.Item(0))
                        arrret.Add(arrreturn.Item(1))
                    ElseIf filenameandpath.Substring(0, 6) = "wmpdvd" Then
                        sdrivespecified = filenameandpath.Substring(filenameandpath.IndexOf("://") + 3, 1)
                        gpaths = cdplaylist(MainForm.DefInstance.rtncdromdriveinteger(sdrivespecified), False)
                        ' rtndvddrivefilename returns the directory first and the file second, so
                        ' the two are added in reverse to keep this function's name-then-directory
                        ' order.
                        arrreturn = rtndvddrivefilename(filenameandpath) ' If DVD then get name and size in file path
                        arrret.Add(arrreturn.Item(1))
                        arrret.Add(arrreturn.Item(0))
                    End If
                Else
                    ' Plain paths split at the last backslash (or slash, as this system writes them),
                    ' so "C:\Music\a.mp3" gives ("a.mp3", "C:\Music").
                    arrret.Add(filenameandpath.Substring(filenameandpath.LastIndexOfAny("\/".ToCharArray) + 1))
                    ' With no separator at all this directory cut throws, so the caller gets a
                    ' list holding only the name.
                    arrret.Add(filenameandpath.Substring(0, filenameandpath.LastIndexOfAny("\/".ToCharArray)))
                End If

            End If
            Return arrret
        Catch ex As Exception
            programissue(ex.Message.ToString, "filltreenetwork")
            Return arrret
        End Try
    End Function

    ''' <summary>
    ''' Adds a row to lstmusicplay for each given source that exists on disk, using the shell's
    ''' folder details. The row text is detail 0 and subitem 3 is the directory from rtnnameandpath;
    ''' play_the_playlist rebuilds paths from those two, so the column order must stay. For .ifo
    ''' files the second column is the summed VOB time from gettimeforvob instead of detail 27.
    ''' </summary>
    Public Sub addfilestolistview(afilenameanddir As ArrayList)
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim sfilepathandname As String = ""
        Dim bCDrom As Boolean = False
        Dim gpaths As New ArrayList

        ' The Shell.Application object is late bound; NameSpace on a directory path gives the
        ' Folder whose items and GetDetailsOf supply each column.
        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try
            If afilenameanddir.Count > 0 Then
                arrreturn.Clear()
                gpaths.Clear()
                For k = 0 To afilenameanddir.Count - 1
                    bCDrom = False
                    arrreturn = rtnnameandpath(afilenameanddir(k))
                    ' Entries of six characters or fewer are passed over without a row or a
                    ' report.
                    If afilenameanddir(k).length > 6 Then
                        ' CD ROM 
                        If afilenameanddir(k).Substring(0, 5) = "wmpcd" Then
                            sfilename = arrreturn(0).ToString
                            sdirec = arrreturn(1).ToString 'drive specifier
                            ' A CD track's path is the drive specifier joined to the track name,
                            ' for example "D:\Track03.cda".
                            sfilepathandname = sdirec & "\" & sfilename
                            If sfilename.tolower.contains(".ifo") Then
                                gpaths.Add(gettimeforvob(sfilename, sfilepathandname))
                                bCDrom = True
                            End If

                            ' DVD
                        ElseIf afilenameanddir(k).Substring(0, 6) = "wmpdvd" Then
                            sfilename = arrreturn(0).ToString
                            sdirec = arrreturn(1).ToString ' drivespecifier , contentdir=
                            sfilepathandname = sdirec & "\" & sfilename
                            gpaths.Add(gettimeforvob(sfilename, sfilepathandname))
                            bCDrom = True
                        Else
                            sfilename = arrreturn(0).ToString
                            sdirec = arrreturn(1).ToString
                            sfilepathandname = afilenameanddir(k)
                            If sfilename.tolower.contains(".ifo") Then
                                gpaths.Add(gettimeforvob(sfilename, sfilepathandname))
                                bCDrom = True
                            End If
                        End If


                        ' Rows are added only for paths that File.Exists accepts, so any other
                        ' source is skipped without a report.
                        If System.IO.File.Exists(sfilepathandname) Then
                            oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(sfilepathandname))
                            If IsNothing(oFolderv) Then

                            Else
                                ' Matching is by name ignoring case, and only the first matching
                                ' item adds a row.
                                For Each FI As Shell32.FolderItem2 In oFolderv.Items
                                    If FI.Name.ToUpper = sfilename.ToUpper Then
                                        Dim lvi As ListViewItem
                                        lvi = MainForm.DefInstance.lstmusicplay.Items.Add(oFolderv.GetDetailsOf(FI, 0))

                                        ' gpaths holds the time list fetched for this .ifo file,
                                        ' and it is cleared after use so the next .ifo entry reads
                                        ' its own time at gpaths(0).
                                        If bCDrom Then
                                            lvi.SubItems.Add(gpaths(0).item(0).ToString)
                                            gpaths.Clear()
                                        Else
                                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 27))
                                        End If

                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 9))
                                        lvi.SubItems.Add(arrreturn(1))
                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 1))

                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 14))
                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 28))
                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 5))
                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 3))
                                        lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 19))
                                        Exit For
                                    End If
                                Next
                            End If


                        End If

                    End If

                Next
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "addfilestolistview")
        Finally
            If IsNothing(oFolderv) Then

            Else
                oFolderv = Nothing
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Replaces the contents of the queue playlist named by sdefplaylist with the given sources and
    ''' plays it. An existing playlist of that name is emptied and reused, otherwise one is created;
    ''' a source is appended only when checkext marks it playable, and playback starts only if at
    ''' least one was appended.
    ''' </summary>
    Public Sub playmusiclist(arrmlist As ArrayList)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim currentMedia As IWMPMedia
        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                ' getByName returns every playlist with that name; only the first is used, emptied
                ' through clearremoveplaylist so the same playlist and name stay in the library.
                If .playlistCollection.getByName(sdefplaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(sdefplaylist)
                    currentPlaylist = tracks(0).Item(0)
                    clearremoveplaylist(sdefplaylist, False)
                Else
                    currentPlaylist = .playlistCollection.newPlaylist(sdefplaylist)
                End If

                For i = 0 To arrmlist.Count - 1
                    arrdis = checkext(arrmlist(i))
                    ' Item 0 of checkext's result is the playable flag; sources it rejects are
                    ' dropped without a report.
                    If arrdis(0) = True Then
                        currentPlaylist.appendItem(.newMedia(arrmlist(i)))
                    End If

                Next

                If IsNothing(currentPlaylist) = False Then
                    If currentPlaylist.count > 0 Then
                        .currentPlaylist = currentPlaylist
                        .Ctlcontrols.play()
                    End If

                End If


            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "playmusiclist")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the names of all playlists in the player's library in the order getAll gives them; an
    ''' empty library or a failure returns an empty list.
    ''' </summary>
    Public Function Getplaymusiclist() As ArrayList
        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getAll.count > 0 Then
                    tracks(0) = .playlistCollection.getAll
                    For i = 0 To tracks(0).count - 1
                        arrdis.Add(tracks(0).Item(i).name)
                    Next
                End If

            End With
            Return arrdis
        Catch ex As Exception
            programissue(ex.Message.ToString, "Getplaymusiclist")
            Return arrdis
        End Try
    End Function
    ''' <summary>
    ''' Adds the tracks of the named playlist to lstmusicplay without starting playback or clearing
    ''' rows already there. Each source goes through addfilestolistview on its own in a one-item
    ''' list, which is cleared after each call so the next track starts fresh; a name with no
    ''' playlist adds nothing.
    ''' </summary>
    Public Sub pmusiclist(strplaymusic As String)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrdis As New ArrayList
        Dim i As Integer = 0
        Dim numTracks As Integer


        Try

            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(strplaymusic).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(strplaymusic)
                    currentPlaylist = tracks(0).Item(0)
                    For i = 0 To currentPlaylist.count - 1
                        arrdis.Add(currentPlaylist.Item(i).sourceURL)
                        addfilestolistview(arrdis)
                        arrdis.Clear()
                    Next i
                End If

            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "pmusiclist")
        End Try
    End Sub
    ''' <summary>
    ''' Appends every given source to the named playlist, creating it when missing. Unlike the
    ''' playmusiclist overloads it keeps the existing items and does not filter through checkext.
    ''' </summary>
    Public Sub Addplaymusiclist(strplaylist As String, arrmlist As ArrayList)

        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim currentMedia As IWMPMedia
        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(strplaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(strplaylist)
                    currentPlaylist = tracks(0).Item(0)
                Else
                    currentPlaylist = .playlistCollection.newPlaylist(strplaylist)
                End If

                For i = 0 To arrmlist.Count - 1
                    currentPlaylist.appendItem(.newMedia(arrmlist(i)))
                Next

            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "Addplaymusiclist")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the named playlist from the given sources, keeping only those checkext marks
    ''' playable, without playing it, and then refreshes the playlist combo so a newly created name
    ''' appears there.
    ''' </summary>
    Public Sub playmusiclist(strmusiclist As String, arrmlist As ArrayList)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim currentMedia As IWMPMedia
        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(strmusiclist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(strmusiclist)
                    currentPlaylist = tracks(0).Item(0)
                    clearremoveplaylist(strmusiclist, False)
                Else
                    currentPlaylist = .playlistCollection.newPlaylist(strmusiclist)
                End If

                For i = 0 To arrmlist.Count - 1
                    arrdis = checkext(arrmlist(i))
                    If arrdis(0) = True Then
                        currentPlaylist.appendItem(.newMedia(arrmlist(i)))
                    End If
                    arrdis.Clear()
                Next
                updateplaylist()
            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "playmusiclist")
        End Try
    End Sub
    ''' <summary>
    ''' Refills the playlist combo with "Select MusicList" at index 0 followed by every library
    ''' name, and leaves the selection unset. genMain fills the same combo without that placeholder.
    ''' </summary>
    Public Sub updateplaylist()
        Dim cmbsbasewebpages As New ToolStripComboBox
        Dim sname As String

        Try
            cmbsbasewebpages = MainForm.DefInstance.cmdmlists
            arrmuslist.Clear()
            arrmuslist = Getplaymusiclist()
            cmbsbasewebpages.Items.Clear()
            cmbsbasewebpages.Items.Add("Select MusicList")
            For Each sname In arrmuslist
                cmbsbasewebpages.Items.Add(sname)
            Next
        Catch ex As Exception
            programissue(ex.Message.ToString, "updateplaylist")
        End Try
    End Sub
    ''' <summary>
    ''' Removes every item whose source matches one of the given strings exactly, case included,
    ''' from the queue playlist and then from the playlist named by splayinglist. Nothing is removed
    ''' from either when the queue playlist does not exist.
    ''' </summary>
    Public Sub removeplaymusiclist(arrmlist As ArrayList)

        Dim tracks(0) As IWMPPlaylistArray
        Dim tracks1(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim currentMedia As IWMPMedia
        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        Dim currentActivePlaylist As IWMPPlaylist
        currentActivePlaylist = Nothing
        Dim icurrent As String = ""
        Dim ix As Integer
        Dim i As Integer
        Try
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(sdefplaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(sdefplaylist)
                    tracks1(0) = .playlistCollection.getByName(splayinglist)
                    currentPlaylist = tracks(0).Item(0)
                    ' From the end, so a removal leaves the items still to be read where they are;
                    ' an item is removed once however often its source is listed.
                    For i = currentPlaylist.count - 1 To 0 Step -1
                        icurrent = currentPlaylist.Item(i).sourceURL.ToString
                        For ix = 0 To arrmlist.Count - 1
                            If icurrent = arrmlist(ix) Then
                                currentPlaylist.removeItem(currentPlaylist.Item(i))
                                Exit For
                            End If
                        Next
                    Next
                    ' The second playlist is only scanned when one with that name exists.
                    If tracks1(0).count > 0 Then
                        currentActivePlaylist = tracks1(0).Item(0)
                        For i = currentActivePlaylist.count - 1 To 0 Step -1
                            icurrent = currentActivePlaylist.Item(i).sourceURL.ToString
                            For ix = 0 To arrmlist.Count - 1
                                If icurrent = arrmlist(ix) Then
                                    currentActivePlaylist.removeItem(currentActivePlaylist.Item(i))
                                    Exit For
                                End If
                            Next
                        Next

                    End If
                End If
            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "removeplaymusiclist")
        End Try
    End Sub

    Public Function checkext(strfile As String) As ArrayList
        Dim bAV As Boolean
        Dim bOT As Boolean
        Dim strext As String = ""
        Dim itype As Integer
        Dim ipos As Integer
        Dim iext As Integer = 0
        Dim arrret As New ArrayList

        bAV = False
        bOT = False
        iext = 0
        Try
            ' With no dot, LastIndexOf gives -1 and the whole string is compared as the extension.
            ipos = strfile.LastIndexOf(".")
            strext = strfile.Substring(ipos + 1, strfile.Length - (ipos + 1))
            For iext = LBound(arrextensions) To UBound(arrextensions)
                ' Each entry drops its last character for the comparison, made in upper case, and
                ' that last character must be 1, so an entry of "wav0" keeps .wav files out of
                ' this match.
                If strext.ToUpper = arrextensions(iext).Substring(0, arrextensions(iext).Length - 1).ToUpper And Right(arrextensions(iext), 1) = 1 Then
                    bAV = True
                    Exit For
                End If
            Next
            If bAV = False Then
                ' check for other url
                ipos = strfile.IndexOf(":")
                ' Only reached when no extension matched; the text before the first colon is tried
                ' as a scheme, so a drive path like "C:\a\b.xyz" tries "C", and the returned
                ' second item is that text rather than the extension.
                If ipos > 0 Then
                    strext = strfile.Substring(0, ipos)
                    For iext = LBound(arrprocolsweb) To UBound(arrprocolsweb)
                        If strext.ToUpper = arrprocolsweb(iext).Substring(0, arrprocolsweb(iext).Length - 1).ToUpper And Right(arrprocolsweb(iext), 1) = 1 Then
                            bAV = True
                            bOT = True
                            Exit For
                        End If
                    Next

                End If

            End If

            ' Callers read these three items by position, so their order must stay.
            arrret.Add(bAV)
            arrret.Add(strext)
            arrret.Add(bOT)

            Return arrret
        Catch ex As Exception
            programissue(ex.Message.ToString, "checkext")
            Return arrret
        End Try
    End Function

    ''' <summary>
    ''' Plays the queue playlist if it has items. When it is missing or empty, the queue is rebuilt
    ''' from lstmusicplay by joining each row's subitem 3 and text, so a row "a.mp3" with directory
    ''' "C:\Music" becomes "C:\Music\a.mp3", and playmusiclist refills and plays it.
    ''' </summary>
    Public Sub play_the_playlist(strplaylist As String)
        Dim arrstr As New ArrayList
        Dim spath As String = ""
        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrlistview As New ArrayList

        Try

            With MainForm.DefInstance.AxWindowsMediaPlayer1
                If .playlistCollection.getByName(sdefplaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(sdefplaylist)
                    currentPlaylist = tracks(0).Item(0)

                    If IsNothing(currentPlaylist) = False Then
                        If currentPlaylist.count > 0 Then

                            .currentPlaylist = currentPlaylist
                            .Ctlcontrols.play()

                        Else

                            For Each lstlist As ListViewItem In MainForm.DefInstance.lstmusicplay.Items
                                arrlistview.Add(lstlist.SubItems(3).Text & "\" & lstlist.Text)
                            Next
                            playmusiclist(arrlistview)
                        End If
                    Else
                        For Each lstlist As ListViewItem In MainForm.DefInstance.lstmusicplay.Items
                            arrlistview.Add(lstlist.SubItems(3).Text & "\" & lstlist.Text)
                        Next
                        playmusiclist(arrlistview)
                    End If


                Else

                    For Each lstlist As ListViewItem In MainForm.DefInstance.lstmusicplay.Items
                        arrlistview.Add(lstlist.SubItems(3).Text & "\" & lstlist.Text)
                    Next
                    playmusiclist(arrlistview)

                End If

            End With

        Catch ex As Exception
            programissue(ex.Message.ToString, "play_the_playlist")
        End Try
    End Sub
    ''' <summary>
    ''' Names a CD track as "TrackNN.cda": track 3 becomes "Track03.cda" and track 12 stays
    ''' "Track12.cda", returned with the specifier of the drive at index idrive. The playlist lookup
    ''' sits before the Try, so a bad index throws to the caller.
    ''' </summary>
    Public Function get_cd_info(idrive As Integer, itrack As Integer) As ArrayList
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(idrive).playlist
        Dim arr As New ArrayList
        Dim sdrive As String = ""
        Dim smedianame As String = ""

        Dim numTracks As Integer = currentPlaylist.count
        Dim tracks(numTracks) As String
        Dim arrchemirek As New ArrayList
        Dim sversion As String
        Dim sversion1 As String
        sdrive = ""
        smedianame = ""
        Dim sfilename As String

        Try
            sdrive = MainForm.DefInstance.AxWindowsMediaPlayer1.cdromCollection.Item(idrive).driveSpecifier
            smedianame = currentPlaylist.name

            sfilename = "Track" & itrack.ToString.PadLeft(2, "0") & ".cda"
            arr.Add(sfilename) 'add music title
            arr.Add(sdrive) ' add drive

            Return arr
        Catch ex As Exception
            programissue(ex.Message.ToString, "get_cd_info")
            Return arr
        End Try


    End Function
    ''' <summary>
    ''' Refreshes the time labels and progress bar for the item the player is on. Stopped, ended and
    ''' undefined states leave everything as it is, and states not listed, such as paused, do too.
    ''' While playing or scanning, the item's attributes are stored for updateinfo and the position
    ''' is turned into a percentage of the item's length.
    ''' </summary>
    Public Sub play_current_item_info()
        Dim strt As Boolean = False
        Dim currentMedia As IWMPMedia
        Dim currentControlDVD As IWMPControls3


        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        currentControlDVD = MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols

        Dim dcueitem As Double = 0
        Dim scuerrentitemtimestr As String
        scuerrentitemtimestr = ""

        Dim sdurationtimestr As String
        sdurationtimestr = ""

        Dim dcu As Double = 0
        Dim dlength As Double = 0
        Dim etitle As String = ""
        Dim arrqueryDVD As New ArrayList
        Dim sfiledvd As String = ""
        Dim sDVDName As String = ""
        Dim spathfiledvd As String = ""
        Dim iTime As String = ""
        Dim sreturndrivinfo As New ArrayList


        Try

            Select Case MainForm.DefInstance.AxWindowsMediaPlayer1.playState ' get current postion of time for track.

                Case WMPLib.WMPPlayState.wmppsUndefined, WMPLib.WMPPlayState.wmppsLast, WMPLib.WMPPlayState.wmppsMediaEnded, WMPLib.WMPPlayState.wmppsStopped
                    Exit Sub

                    ' playing states
                Case WMPLib.WMPPlayState.wmppsPlaying, WMPLib.WMPPlayState.wmppsScanForward, WMPLib.WMPPlayState.wmppsScanReverse
                    ' Rebuilt on each call so the list only ever holds the current item's
                    ' attributes.
                    arrcurrrentitem.Clear()
                    With MainForm.DefInstance.AxWindowsMediaPlayer1
                        For i As Integer = 0 To currentControlDVD.currentItem.attributeCount - 1
                            arrcurrrentitem.Add(currentControlDVD.currentItem.getAttributeName(i).ToString & " :: " & currentControlDVD.currentItem.getItemInfo(currentControlDVD.currentItem.getAttributeName(i).ToString))
                        Next

                    End With

                    ' For DVD sources the length is taken from the summed times of the VOB files
                    ' in the item's folder instead of the item's own duration.
                    If currentControlDVD.currentItem.sourceURL.Contains("wmpdvd") Then
                        arrqueryDVD = rtnnameandpath(currentControlDVD.currentItem.sourceURL.ToString)
                        sfiledvd = arrqueryDVD.Item(0)
                        sDVDName = arrqueryDVD.Item(1)
                        spathfiledvd = sDVDName & "\" & sfiledvd
                        ' A label shorter than 8 characters does not yet hold a full "00:00:00"
                        ' style time, so the folder is summed once and later calls parse the label
                        ' instead of scanning the folder again.
                        If MainForm.DefInstance.labtracktotaltime.Text.Length < 8 Then
                            iTime = gettimeforDVD(spathfiledvd)(0).ToString
                            sdurationtimestr = iTime
                            dlength = TimeSpan.Parse(iTime).TotalSeconds

                            ' Cuts the directory up to and including its first backslash, so
                            ' "D:\VIDEO_TS" gives "D:\", and shows that drive's volume label, item
                            ' 1 of getdrivesinfo, as the track name.
                            sreturndrivinfo = getdrivesinfo(sDVDName.Substring(0, sDVDName.IndexOf("\") + 1))

                            MainForm.DefInstance.labtrack.Text = sreturndrivinfo.Item(1)
                        Else
                            sdurationtimestr = MainForm.DefInstance.labtracktotaltime.Text
                            dlength = TimeSpan.Parse(MainForm.DefInstance.labtracktotaltime.Text).TotalSeconds
                        End If
                    Else
                        sdurationtimestr = currentControlDVD.currentItem.durationString
                        dlength = currentControlDVD.currentItem.duration
                        MainForm.DefInstance.labtrack.Text = currentControlDVD.currentItem.name
                    End If

                    ' track duration strat of track
                    scuerrentitemtimestr = currentControlDVD.currentPositionString ' get current postion of time for track.
                    dcueitem = currentControlDVD.currentPosition 'Specifies position, in seconds, from the beginning of the current item.

                    MainForm.DefInstance.labtimeprogress.Text = scuerrentitemtimestr
                    MainForm.DefInstance.labtracktotaltime.Text = sdurationtimestr


                    Dim dperval As Double = 0


                    ' For 90 seconds into a 360-second item dperval is 25; a zero length gives 0,
                    ' and only values from 0 to 100 reach the progress bar.
                    If dlength > 0 Then
                        dperval = dcueitem / dlength * 100
                    Else
                        dperval = 0
                    End If

                    If dperval >= 0 And dperval <= 100 Then
                        updateprogressbar(dperval)
                    End If


            End Select


        Catch ex As Exception
            programissue(ex.Message.ToString, "play_current_item_info")
        End Try
    End Sub
    ''' <summary>
    ''' Value is an Integer, so the percentage is rounded on assignment, with halves going to the
    ''' even number: 24.5 gives 24 and 25.5 gives 26.
    ''' </summary>
    Public Sub updateprogressbar(perval As Double)

        MainForm.DefInstance.ToolStripPB1.Value = perval
        updateinfo()
    End Sub
    ''' <summary>
    ''' Runs after every progress bar update and compares the first part of each stored attribute
    ''' string, in upper case, with the names in the Select.
    ''' </summary>
    Public Sub updateinfo()
        Dim strpInfo() As String

        For i As Integer = 0 To arrcurrrentitem.Count - 1
            strpInfo = arrcurrrentitem.Item(i).Split("::")
            Select Case strpInfo(0).ToUpper
                Case "AUTHOR"

            End Select
        Next

    End Sub
    ''' <summary>
    ''' Moves playback to a percentage of the current item: 25 on a 240-second item seeks to 60
    ''' seconds. Nothing happens without a current item.
    ''' </summary>
    Public Sub Set_play_current_position(dprogbarper As Double)
        ' set current progress of media
        Dim currentControl3 As IWMPControls3
        currentControl3 = MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols

        Dim dTotalTime As Double = 0
        Dim dcurrentTime As Double = 0
        Dim dnewval As Double = 0

        Try

            If IsNothing(currentControl3.currentItem) = False Then
                dTotalTime = currentControl3.currentItem.duration
                dcurrentTime = currentControl3.currentPosition
                currentControl3.currentPosition = (dprogbarper / 100) * dTotalTime

            End If


        Catch ex As Exception
            programissue(ex.Message.ToString, "Set_play_current_position")
        End Try
    End Sub
    Function rtnfilename(filenameandpath As String) As String
        ' for all url the music title will not have ".:" at the beginning of the string, ie: http:\\........
        Dim sdrivespecified As String
        Dim sfile As String = ""
        Dim arrquery As New ArrayList
        Dim sreturn As String
        Try
            If filenameandpath.Substring(0, 3) = "wmp" Then 'wmp:wmpcd://
                If filenameandpath.Substring(0, 5) = "wmpcd" Then
                    sdrivespecified = filenameandpath.Substring(filenameandpath.IndexOf("://") + 3, filenameandpath.LastIndexOf("/") - (filenameandpath.IndexOf("://") + 3))
                    Dim strsearch As String = filenameandpath.Substring(filenameandpath.LastIndexOf("/") + 1, filenameandpath.Length - (filenameandpath.LastIndexOf("/")) - 1)
                    sfile = "Track" & strsearch.ToString.PadLeft(2, "0") & ".cda"
                ElseIf filenameandpath.Substring(0, 6) = "wmpdvd" Then
                    sdrivespecified = filenameandpath.Substring(filenameandpath.IndexOf("://") + 3, 1)

                    arrquery = cdplaylist(MainForm.DefInstance.rtncdromdriveinteger(sdrivespecified), False)
                    arrquery = rtndvddrivefilename(filenameandpath)
                    sfile = arrquery.Item(1)
                End If
            Else
                sfile = filenameandpath.Substring(filenameandpath.LastIndexOfAny("\/".ToCharArray) + 1)

            End If
            sreturn = sfile
            Return sreturn


        Catch ex As Exception
            programissue(ex.Message.ToString, "rtnfilename")
            sreturn = sfile
            Return sreturn
        End Try
    End Function
    ''' <summary>
    ''' Marks the first lstmusicplay row whose text equals the name, ignoring case, as selected,
    ''' green and italic, after deselectlistview has reset the selection and font of every row.
    ''' </summary>
    Public Sub playingnow(sfilename As String)

        Dim sName As String = ""
        Dim sext As String = ""
        Dim iCnt As Integer
        Dim fitem As ListViewItem

        Try
            ' only select one item in the listview

            deselectlistview()

            For iCnt = 0 To MainForm.DefInstance.lstmusicplay.Items.Count - 1
                If sfilename.ToUpper = MainForm.DefInstance.lstmusicplay.Items.Item(iCnt).Text.ToUpper Then

                    MainForm.DefInstance.lstmusicplay.Items.Item(iCnt).Selected = True
                    MainForm.DefInstance.lstmusicplay.Items.Item(iCnt).ForeColor = Color.Green
                    MainForm.DefInstance.lstmusicplay.Items.Item(iCnt).Font = New System.Drawing.Font("Arial", 10, FontStyle.Italic)
                    Exit For

                End If
            Next

        Catch ex As Exception
            programissue(ex.Message.ToString, "playingnow")
        End Try

    End Sub
    ''' <summary>
    ''' Clears the selection and resets the font to regular Arial 10 on every row; fore colours are
    ''' not touched.
    ''' </summary>
    Public Sub deselectlistview()
        Dim icnt As Integer

        Try
            For icnt = 0 To MainForm.DefInstance.lstmusicplay.Items.Count - 1
                MainForm.DefInstance.lstmusicplay.Items.Item(icnt).Selected = False
                MainForm.DefInstance.lstmusicplay.Items.Item(icnt).Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)
            Next
        Catch ex As Exception
            programissue(ex.Message.ToString, "deselectlistview")
        End Try
    End Sub
    Public Sub Set_play_volume(dprogbarper As Double)
        Dim currentMedia As IWMPMedia
        currentMedia = MainForm.DefInstance.AxWindowsMediaPlayer1.currentMedia
        Dim currentControlDVD As IWMPControls3
        currentControlDVD = MainForm.DefInstance.AxWindowsMediaPlayer1.Ctlcontrols
        Dim dTotalTime As Double = 0
        Dim dcurrentTime As Double = 0
        Dim dnewval As Double = 0

        Try
            ' Input is the volume bar's 0 to 100 and maps to player volume 0 to 100, so 50 gives 50.
            MainForm.DefInstance.AxWindowsMediaPlayer1.settings.volume = CInt((dprogbarper / 100) * 100)
        Catch ex As Exception
            programissue(ex.Message.ToString, "Set_play_volume")
        End Try
    End Sub

    ''' <summary>
    ''' Turns a wmpdvd source into a list of the content directory followed by the .ifo file name.
    ''' The part between "://" and "?" is split on slashes: one part gives "video_ts.ifo", "D/2"
    ''' gives "vts_02_0.ifo" and "D/2/1" gives "vts_02_1.ifo". The directory is everything after
    ''' "contentdir=". This parsing runs before the Try, so a source without "?" throws to the
    ''' caller.
    ''' </summary>
    Public Function rtndvddrivefilename(filenameandpath As String) As ArrayList
        Dim sdrivespecified As String
        Dim iStartpos As Integer
        Dim iendpos As Integer
        Dim ilen As Integer
        Dim sueried As String
        Dim arrstr() As String
        Dim arrcdriveinfo As New ArrayList
        Dim sfile As String = ""
        Dim sdir As String = ""
        Dim arrquery As New ArrayList
        ' get name of file 
        ' strip out & =

        sdrivespecified = filenameandpath.Substring(filenameandpath.IndexOf("://") + 3, 1)

        arrcdriveinfo = cdplaylist(MainForm.DefInstance.rtncdromdriveinteger(sdrivespecified), False)

        iStartpos = filenameandpath.IndexOf("://") + 3
        iendpos = filenameandpath.IndexOf("?")
        ilen = iendpos - iStartpos
        sueried = filenameandpath.Substring(iStartpos, ilen)
        arrstr = sueried.Split("/")

        sdir = filenameandpath.Substring(filenameandpath.IndexOf("contentdir=") + ("contentdir=").Length, filenameandpath.Length - (filenameandpath.IndexOf("contentdir=") + ("contentdir=").Length))

        Try
            arrquery.Add(sdir)
            ' More than three parts match no case, so the file name keeps its initial value.
            Select Case arrstr.Length
                Case 1
                    sfile = "video_ts.ifo"
                Case 2
                    sfile = "vts_" & arrstr(1).ToString.PadLeft(2, "0") & "_0.ifo"
                Case 3
                    sfile = "vts_" & arrstr(1).ToString.PadLeft(2, "0") & "_" & arrstr(2).ToString & ".ifo"
            End Select
            arrquery.Add(sfile)
            Return arrquery

        Catch ex As Exception
            programissue(ex.Message.ToString, "rtndvddrivefilename")
            Return arrquery
        End Try

    End Function
    ''' <summary>
    ''' Sums the time the shell reports in detail 27 for the VOB files of one DVD title, starting
    ''' from "00:00:00". The title number sits between the first and last underscore of the .ifo
    ''' name, so "vts_05_0.ifo" selects files whose names begin "VTS_05". Two files of "00:10:00"
    ''' and "00:05:30" give "00:15:30" as the only item of the list.
    ''' </summary>
    Public Function gettimeforvob(strfileifo As String, spathname As String) As ArrayList
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim stime1 As String = "00:00:00"
        Dim slevel As String = ""
        Dim sitem As String = ""
        Dim stotal As String = ""
        Dim tspan As TimeSpan
        Dim svalue As String

        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try
            If strfileifo.ToLower = "video_ts.ifo" Then
                slevel = ""
            Else
                slevel = strfileifo.Substring(strfileifo.IndexOf("_") + 1, strfileifo.LastIndexOf("_") - strfileifo.IndexOf("_") - 1)
            End If

            oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(spathname))
            For Each FI As Shell32.FolderItem2 In oFolderv.Items

                ' Every item's name is cut to its first six characters here, so an item with a
                ' shorter name throws and the handler returns an empty list.
                If "VTS_" & slevel.ToUpper = FI.Name.Substring(0, 6).ToUpper Or FI.Name.ToLower = "video_ts.ifo" Then

                    If ".VOB" = FI.Name.Substring(FI.Name.LastIndexOf("."), 4).ToUpper Then
                        stotal = oFolderv.GetDetailsOf(FI, 27)

                        If stotal.Contains(":") Then
                            If TimeSpan.TryParse(stotal, tspan) Then
                                ' Only values containing a colon that TimeSpan.TryParse accepts
                                ' are added; anything else leaves the total unchanged.
                                stime1 = TimeSpan.Parse(stime1).Add(tspan).ToString
                            End If
                        End If
                    End If

                End If
            Next
            arrreturn.Add(stime1)
            Return arrreturn
        Catch ex As Exception
            programissue(ex.Message.ToString, "gettimeforvob")
            Return arrreturn
        End Try
    End Function
    ''' <summary>
    ''' Same summing as gettimeforvob but over every VOB file in the folder of spathname, whatever
    ''' title it belongs to; play_current_item_info uses it for a DVD item's length.
    ''' </summary>
    Public Function gettimeforDVD(spathname As String) As ArrayList
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim stime1 As String = "00:00:00"
        Dim slevel As String = ""
        Dim sitem As String = ""
        Dim stotal As String = ""
        Dim tspan As TimeSpan
        Dim svalue As String

        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try

            oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(spathname))
            For Each FI As Shell32.FolderItem2 In oFolderv.Items


                If ".VOB" = FI.Name.Substring(FI.Name.LastIndexOf("."), 4).ToUpper Then
                    stotal = oFolderv.GetDetailsOf(FI, 27)

                    If stotal.Contains(":") Then
                        If TimeSpan.TryParse(stotal, tspan) Then
                            stime1 = TimeSpan.Parse(stime1).Add(tspan).ToString
                        End If
                    End If
                End If

            Next
            arrreturn.Add(stime1)
            Return arrreturn
        Catch ex As Exception
            programissue(ex.Message.ToString, " gettimeforDVD")
            Return arrreturn
        End Try
    End Function
    ''' <summary>
    ''' Finds the drive whose root name matches the given one ignoring case, so "d:\" matches "D:\",
    ''' and returns eight values by position: name, volume label, total free space, total size,
    ''' type, available free space, root directory and format. No match gives an empty list; a
    ''' matching drive that is not ready stops after its name, since reading its label throws.
    ''' </summary>
    Public Function getdrivesinfo(ByVal sdriveletter As String) As ArrayList
        Dim arrdrivesletter As New ArrayList

        Try

            For Each drive As DriveInfo In DriveInfo.GetDrives()
                If drive.Name.ToUpper = sdriveletter.ToUpper Then

                    arrdrivesletter.Add(drive.Name)
                    arrdrivesletter.Add(drive.VolumeLabel)
                    arrdrivesletter.Add(drive.TotalFreeSpace)
                    arrdrivesletter.Add(drive.TotalSize)
                    arrdrivesletter.Add(drive.DriveType)
                    arrdrivesletter.Add(drive.AvailableFreeSpace)
                    arrdrivesletter.Add(drive.RootDirectory)
                    arrdrivesletter.Add(drive.DriveFormat)

                End If
            Next
            Return arrdrivesletter
        Catch ex As Exception
            programissue(ex.Message.ToString, "getdrivesinfo")
            Return arrdrivesletter
        End Try
    End Function
    ''' <summary>
    ''' Fills the given list view with one row per source and many shell details, like
    ''' addfilestolistview but for any list and without its existence and length checks, then writes
    ''' the summed time of all rows to the label. .ifo rows use the VOB total from gettimeforvob and
    ''' other rows shell detail 27, both added through addtimespans.
    ''' </summary>
    Public Sub statsview(afilenameanddir As ArrayList, crllist As ListView, crllabel As Label)
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim sfilepathandname As String = ""
        Dim bCDrom As Boolean = False
        Dim gpaths As New ArrayList
        Dim stotaltime As String = "00:00:00"


        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try
            If afilenameanddir.Count > 0 Then
                oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(afilenameanddir(0)))

                For k = 0 To afilenameanddir.Count - 1
                    bCDrom = False
                    arrreturn = rtnnameandpath(afilenameanddir(k))

                    sfilename = arrreturn(0).ToString
                    sdirec = arrreturn(1).ToString
                    sfilepathandname = sdirec & "\" & sfilename
                    If sfilename.tolower.contains(".ifo") Then
                        gpaths.Add(gettimeforvob(sfilename, sfilepathandname))
                        bCDrom = True
                    End If
                    oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(sfilepathandname))

                    For Each FI As Shell32.FolderItem2 In oFolderv.Items
                        If FI.Name.ToUpper = sfilename.ToUpper Then
                            Dim lvi As ListViewItem
                            lvi = crllist.Items.Add(oFolderv.GetDetailsOf(FI, 0))

                            If bCDrom Then
                                lvi.SubItems.Add(gpaths(0).item(0).ToString)
                                stotaltime = addtimespans(stotaltime, gpaths(0).item(0).ToString)
                                gpaths.Clear()
                            Else
                                lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 27))
                                stotaltime = addtimespans(stotaltime, oFolderv.GetDetailsOf(FI, 27))
                            End If

                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 9))
                            lvi.SubItems.Add(arrreturn(1))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 1))

                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 14))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 28))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 5))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 3))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 19))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 4))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 6))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 7))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 8))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 9))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 10))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 11))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 12))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 13))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 15))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 16))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 17))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 18))

                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 20))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 21))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 22))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 23))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 24))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 25))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 29))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 30))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 31))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 32))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 33))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 34))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 35))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 36))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 37))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 38))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 39))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 40))
                            Exit For
                        End If
                    Next
                Next

                ' The total is only written when at least one source was given, so an error part
                ' way through leaves the label as it was.
                crllabel.Text = "Total Time : " & stotaltime
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "statsview")
        Finally
            If IsNothing(oFolderv) Then

            Else
                oFolderv = Nothing
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Adds stime to the running total and returns the new total as a TimeSpan string: "00:03:20"
    ''' plus "00:01:50" gives "00:05:10". An stime that does not parse leaves the total unchanged,
    ''' and a total that does not parse is returned unchanged through the handler.
    ''' </summary>
    Public Function addtimespans(stotaltime As String, stime As String) As String
        Dim tspan As TimeSpan

        Try

            If TimeSpan.TryParse(stime, tspan) Then

                stotaltime = TimeSpan.Parse(stotaltime).Add(tspan).ToString
            Else
                stotaltime = stotaltime

            End If
            Return stotaltime
        Catch ex As Exception
            programissue(ex.Message.ToString, "addtimespans")
            Return stotaltime
        End Try
    End Function
    ''' <summary>
    ''' Saves the user nodes of treenetwork or Treewebview to treeuser.txt or webtreeuser.txt, first
    ''' copying any existing file over its temp-named copy. Each top-level node except "Disk Drives"
    ''' becomes a "Header:" line and each of its direct children a "Cname:" line; deeper levels are
    ''' not written. filltreenetwork and Webfilltreenetwork read this format back.
    ''' </summary>
    Public Sub GetAllNodes_savefile(ByVal aTreeView As TreeView)
        Dim bcontnodes As Boolean = False
        Dim sw As StreamWriter

        Dim itot As Integer = 0
        Dim startNode As TreeNode
        Dim snewtempfilename As String
        Dim snewfilename As String
        Dim snewfile As String = Application.StartupPath & "\avfiles\"
        snewtempfilename = ""
        snewfilename = ""
        Try

            ' Picks the file pair by the tree's name compared in upper case.
            Select Case aTreeView.Name.ToString.ToUpper

                Case "TREEWEBVIEW", "Treewebview"
                    snewtempfilename = "webtreeusertemp.txt"
                    snewfilename = "webtreeuser.txt"
                Case "TREENETWORK", "treenetwork"
                    snewtempfilename = "treeusertemp.txt"
                    snewfilename = "treeuser.txt"
            End Select

            If File.Exists(snewfile & snewfilename) Then
                File.Copy(snewfile & snewfilename, snewfile & snewtempfilename, True)
            Else
                File.Create(snewfile & snewfilename).Close()
            End If

            sw = My.Computer.FileSystem.OpenTextFileWriter(snewfile & snewfilename, False)

            For Each startNode In aTreeView.Nodes
                If startNode.Text.ToUpper <> "DISK DRIVES" Then
                    bcontnodes = False
                    sw.WriteLine("Header:" & startNode.Text)
                    For Each ChildNode As TreeNode In startNode.Nodes
                        ' The readers split at the last "ctextnode:", so a child whose text itself
                        ' contains that marker would not read back as written.
                        sw.WriteLine("Cname:" & ChildNode.Name & "ctextnode:" & ChildNode.Text)
                        bcontnodes = True
                        itot = itot + 1
                    Next ChildNode

                End If

            Next
            sw.Close()

        Catch ex As Exception
            programissue(ex.Message.ToString, "GetAllNodes_savefile")
        End Try
    End Sub
    ''' <summary>
    ''' Adds a checked row to vwriptrackslist for each source, with its directory and shell details
    ''' 1, 2, 27, 28 and 19, matching folder items by name ignoring case. A source whose folder the
    ''' shell cannot open throws and ends the loop through the handler.
    ''' </summary>
    Public Sub addfilestoRipview(afilenameanddir As ArrayList)
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim sfilepathandname As String = ""
        Dim bCDrom As Boolean = False
        Dim gpaths As New ArrayList


        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try
            If afilenameanddir.Count > 0 Then
                arrreturn.Clear()

                For k = 0 To afilenameanddir.Count - 1

                    arrreturn = rtnnameandpath(afilenameanddir(k))

                    sfilename = arrreturn(0).ToString
                    sdirec = arrreturn(1).ToString 'drive specifier
                    sfilepathandname = afilenameanddir(k)

                    oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(sfilepathandname))

                    For Each FI As Shell32.FolderItem2 In oFolderv.Items
                        If FI.Name.ToUpper = sfilename.ToUpper Then
                            Dim lvi As ListViewItem
                            lvi = MainForm.DefInstance.vwriptrackslist.Items.Add(oFolderv.GetDetailsOf(FI, 0))
                            lvi.Checked = True
                            lvi.SubItems.Add(arrreturn(1))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 1))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 2))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 27))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 28))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 19))
                            Exit For
                        End If
                    Next

                Next

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "addfilestoRipview")
        Finally
            If IsNothing(oFolderv) Then

            Else
                oFolderv = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Same as addfilestoRipview but for lstvwburn, with only the directory and shell details 2 and
    ''' 1 after the name.
    ''' </summary>
    Public Sub addfilestoBurnview(afilenameanddir As ArrayList)
        Dim shlideviewobj As Type
        Dim oShellFldrv As Object
        Dim oFolderv As Shell32.Folder
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim sfilepathandname As String = ""
        Dim bCDrom As Boolean = False
        Dim gpaths As New ArrayList


        oShellFldrv = CreateObject("Shell.Application") 'create ahell view object
        oFolderv = oShellFldrv.NameSpace(0)

        Try
            If afilenameanddir.Count > 0 Then
                arrreturn.Clear()

                For k = 0 To afilenameanddir.Count - 1

                    arrreturn = rtnnameandpath(afilenameanddir(k))

                    sfilename = arrreturn(0).ToString
                    sdirec = arrreturn(1).ToString 'drive specifier
                    sfilepathandname = afilenameanddir(k)

                    oFolderv = oShellFldrv.NameSpace(Path.GetDirectoryName(sfilepathandname))

                    For Each FI As Shell32.FolderItem2 In oFolderv.Items
                        If FI.Name.ToUpper = sfilename.ToUpper Then
                            Dim lvi As ListViewItem
                            lvi = MainForm.DefInstance.lstvwburn.Items.Add(oFolderv.GetDetailsOf(FI, 0))
                            lvi.Checked = True
                            lvi.SubItems.Add(arrreturn(1))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 2))
                            lvi.SubItems.Add(oFolderv.GetDetailsOf(FI, 1))

                            Exit For
                        End If
                    Next

                Next

            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "addfilestoBurnview")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the burn playlist named by sdefburnlist from the given sources, emptying an
    ''' existing one or creating it, and collects each item's attributes as "name^value" strings.
    ''' Every source is appended.
    ''' </summary>
    Public Sub burnlist(arrmlist As ArrayList)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer
        Dim strinfor As String = ""
        Dim sitem As String = ""
        Dim arrinfo As New ArrayList
        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(sdefburnlist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(sdefburnlist)
                    currentPlaylist = tracks(0).Item(0)
                    clearremoveplaylist(sdefburnlist, False)
                Else
                    currentPlaylist = .playlistCollection.newPlaylist(sdefburnlist)
                End If


                For i = 0 To arrmlist.Count - 1
                    arrdis = checkext(arrmlist(i))

                    currentPlaylist.appendItem(.newMedia(arrmlist(i)))

                    ' Because the playlist was emptied or newly created first, item i is the
                    ' source just appended, so its attributes are read by the same index.
                    For j As Integer = 0 To currentPlaylist.Item(i).attributeCount - 1 Step 1
                        currentPlaylist.Item(0).getItemInfo("Author")
                        currentPlaylist.Item(0).getItemInfo("Duration")
                        sitem = currentPlaylist.Item(i).getAttributeName(j).ToString
                        strinfor = currentPlaylist.Item(i).getItemInfo(sitem)
                        arrinfo.Add(sitem & "^" & strinfor)
                    Next
                Next


            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "burnlist")
        End Try
    End Sub
    ''' <summary>
    ''' Moves the file behind each item of the named playlist into sdestlocation, keeping its name.
    ''' The inner loop exits after its first pass, so each item with at least one attribute is moved
    ''' once. A move onto an existing file throws and stops the remaining moves through the handler.
    ''' </summary>
    Public Sub moveplaylistfile(strplaylistname As String, sdestlocation As String)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer
        Dim spath As String = ""
        Dim sfilename As String = ""
        Dim arrinfo As New ArrayList
        Dim fname As System.IO.FileInfo

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(strplaylistname).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(strplaylistname)
                    currentPlaylist = tracks(0).Item(0)
                End If

                If IsNothing(currentPlaylist) = False Then

                    For i = 0 To currentPlaylist.count - 1
                        For j As Integer = 0 To currentPlaylist.Item(i).attributeCount - 1 Step 1
                            spath = currentPlaylist.Item(i).sourceURL
                            fname = New System.IO.FileInfo(spath)
                            fname.MoveTo(sdestlocation & "\" & fname.Name)
                            Exit For
                        Next
                    Next

                End If

            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "moveplaylistfile")
        End Try
    End Sub

    ''' <summary>
    ''' Builds one "^"-separated record per playlist file: name, length in bytes, directory,
    ''' duration, duration string, title and bitrate, and adds the lengths into ltotalfilesize. It
    ''' then shows the total size and the share of burndiscfreespace it would use on the burn tab.
    ''' </summary>
    Public Function rtnplaylistdata(splaylist As String) As ArrayList
        Dim carr As New ArrayList
        Dim sfile As String = ""
        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim numTracks As Integer
        Dim arrinfo As New ArrayList
        Dim i As Integer
        Dim sfilename As String = ""
        Dim arrfilename As New ArrayList
        Dim stabpage As String
        Dim stime As String
        Dim stabpagetime As String
        Dim sbitrate As String
        Dim lbytesize As Long = 0
        Dim fname As System.IO.FileInfo
        Dim narrbytes As New ArrayList

        Try

            i = 0
            ltotalfilesize = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(splaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(sdefburnlist)
                    currentPlaylist = tracks(0).Item(0)
                End If

                For i = 0 To currentPlaylist.count - 1
                    lbytesize = 0
                    ' CD ROM WMPDVD
                    ' cd

                    sfilename = currentPlaylist.Item(i).getItemInfo("sourceurl")
                    arrfilename = rtnnameandpath(currentPlaylist.Item(i).getItemInfo("sourceurl"))

                    stabpage = currentPlaylist.Item(i).getItemInfo("duration")
                    stabpagetime = currentPlaylist.Item(i).getItemInfo("durationString")
                    stime = currentPlaylist.Item(i).getItemInfo("Title")
                    sbitrate = currentPlaylist.Item(i).getItemInfo("CurrentBitrate")


                    ' CD and DVD sources are resolved through rtnnameandpath; audio CD tracks,
                    ' whose names contain ".cda", are skipped and add nothing to the total.
                    If sfilename.ToUpper.Contains("WMPCD") Or sfilename.ToUpper.Contains("WMPDVD") Then
                        If arrfilename(0).Contains(".cda") Then
                            Continue For 'dont want any cda file
                        Else
                            fname = My.Computer.FileSystem.GetFileInfo(arrfilename(1) & "\" & arrfilename(0))
                            arrinfo.Add(fname.Name & "^" & fname.Length & "^" & fname.DirectoryName & "^" & stabpage & "^" & stabpagetime & "^" & stime & "^" & sbitrate)
                            lbytesize = fname.Length
                        End If

                    Else
                        fname = My.Computer.FileSystem.GetFileInfo(arrfilename(1) & "\" & arrfilename(0))
                        arrinfo.Add(fname.Name & "^" & fname.Length & "^" & fname.DirectoryName & "^" & stabpage & "^" & stabpagetime & "^" & stime & "^" & sbitrate)
                        lbytesize = fname.Length

                    End If
                    ltotalfilesize = ltotalfilesize + lbytesize
                Next


                ' We have a total bytes, now we must figure out the percentage progress bar

                narrbytes = convertfilestosize(ltotalfilesize)

                MainForm.DefInstance.lbfilesizes.Text = "Total Size : " & narrbytes.Item(0) & "(" & narrbytes.Item(3) & ")"
                MainForm.DefInstance.lbfilesize.Text = MainForm.DefInstance.lbfilesizes.Text

                Dim pervaltemp As Double

                MainForm.DefInstance.ProgressBarfilespercentage.Maximum = 100
                pervaltemp = 0
                ' The total is compared in raw bytes, item 4 of convertfilestosize: 350,000,000
                ' bytes against 700,000,000 free gives 50, so the bar shows 50 in green and the
                ' stop button is enabled.
                If burndiscfreespace > 0 Then pervaltemp = (narrbytes.Item(4) / burndiscfreespace) * 100

                If pervaltemp < 99.9999 Then
                    MainForm.DefInstance.ProgressBarfilespercentage.Value = Math.Floor(pervaltemp)
                    MainForm.DefInstance.ProgressBarfilespercentage.ForeColor = Color.Green
                    MainForm.DefInstance.ToolStripBtnstopburn.Enabled = True
                    MainForm.DefInstance.lbdiscspacewarning.Text = "Disc space suffcient to burn files approx. " & Math.Floor(pervaltemp).ToString & " % used."
                Else
                    ' At 99.9999 or more the bar's maximum is raised to the percentage itself so
                    ' Value stays in range; 120 gives a full red bar and the stop button disabled.
                    MainForm.DefInstance.ProgressBarfilespercentage.Maximum = pervaltemp
                    MainForm.DefInstance.ProgressBarfilespercentage.Value = pervaltemp
                    MainForm.DefInstance.ProgressBarfilespercentage.ForeColor = Color.Red
                    MainForm.DefInstance.lbdiscspacewarning.Text = "Disc space NOT suffcient to burn files."
                    MainForm.DefInstance.ToolStripBtnstopburn.Enabled = False
                End If

            End With

            Return arrinfo
        Catch ex As Exception
            programissue(ex.Message.ToString, "rtnplaylistdata")
            Return arrinfo
        End Try
    End Function
    ''' <summary>
    ''' Finds the first playlist with the name; with bremove True it is deleted from the library,
    ''' otherwise its items are removed one by one and the empty playlist keeps its name. A missing
    ''' name does nothing.
    ''' </summary>
    Public Sub clearremoveplaylist(splaylist As String, bremove As Boolean)
        Dim sfile As String = ""

        Dim tracks(0) As IWMPPlaylistArray
        Dim currentPlaylist As IWMPPlaylist
        currentPlaylist = Nothing
        Dim arrdis As New ArrayList

        Dim i As Integer = 0
        Dim numTracks As Integer

        Try
            i = 0
            With MainForm.DefInstance.AxWindowsMediaPlayer1

                If .playlistCollection.getByName(splaylist).count > 0 Then
                    tracks(0) = .playlistCollection.getByName(splaylist)
                    currentPlaylist = tracks(0).Item(0)
                    If bremove Then
                        .playlistCollection.remove(currentPlaylist)
                    Else
                        numTracks = currentPlaylist.count
                        ' Removes from the end each time, so no removal shifts an item still to be
                        ' removed, and the loop ends when count reaches 0.
                        While currentPlaylist.count <> 0
                            currentPlaylist.removeItem(currentPlaylist.Item(currentPlaylist.count - 1))
                        End While
                    End If
                End If


            End With
        Catch ex As Exception
            programissue(ex.Message.ToString, "clearremoveplaylist")
        End Try
    End Sub
    ''' <summary>
    ''' Returns eight items: the byte count formatted as B, KB, MB and GB with no decimals, then the
    ''' same four values as numbers. 3,145,728 bytes gives "3 MB" as item 2 and 3145728 as item 4;
    ''' rtnplaylistdata reads items 0, 3 and 4.
    ''' </summary>
    Public Function convertfilestosize(lbytes As Long) As ArrayList
        Dim arrreturn As New ArrayList

        Try

            arrreturn.Add(FormatNumber(lbytes, 0, , , True).ToString & " B")
            arrreturn.Add(FormatNumber(lbytes / 1024, 0, , True).ToString & " KB")
            arrreturn.Add(FormatNumber(lbytes / 1048576, 0, , True).ToString & " MB")
            arrreturn.Add(FormatNumber(lbytes / 1073741824, 0, , True).ToString & " GB")

            arrreturn.Add(lbytes)
            arrreturn.Add(lbytes / 1024)
            arrreturn.Add(lbytes / 1048576)
            arrreturn.Add(lbytes / 1073741824)
            Return arrreturn
        Catch ex As Exception
            programissue(ex.Message.ToString, "convertfilestosize")
            Return arrreturn
        End Try
    End Function

    ''' <summary>
    ''' Each entry is a "^"-separated record of at least five fields; the first becomes the text of
    ''' a checked row in vwriptrackslist and the next four its subitems. A record with fewer fields
    ''' throws and skips the rest through the handler.
    ''' </summary>
    Public Sub addfilestoRipviewlist(afilenameanddir As ArrayList)
        Dim arrinfo(50) As String
        Dim arrreturn As New ArrayList
        Dim sfilename As String = ""
        Dim sdirec As String = ""
        Dim i As Integer
        Dim sfilepathandname As String = ""

        Dim bCDrom As Boolean = False
        Dim gpaths As New ArrayList
        Dim sinfo() As String
        Try
            If afilenameanddir.Count > 0 Then
                For i = 0 To afilenameanddir.Count - 1
                    sinfo = afilenameanddir(i).split("^")
                    Dim lvi As ListViewItem
                    lvi = MainForm.DefInstance.vwriptrackslist.Items.Add(sinfo(0))
                    lvi.Checked = True
                    lvi.SubItems.Add(sinfo(1))
                    lvi.SubItems.Add(sinfo(2))
                    lvi.SubItems.Add(sinfo(3))
                    lvi.SubItems.Add(sinfo(4))
                Next
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString, "addfilestoRipviewlist")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the saved font setting to the tree views, list views and text box of the main form.
    ''' </summary>
    Public Sub changefontsize()

        Try
            MainForm.DefInstance.treenetwork.Font = My.Settings.lbrip011
            MainForm.DefInstance.treeburn.Font = My.Settings.lbrip011
            MainForm.DefInstance.lstmusicplay.Font = My.Settings.lbrip011
            MainForm.DefInstance.vwriptrackslist.Font = My.Settings.lbrip011
            MainForm.DefInstance.lstvwburn.Font = My.Settings.lbrip011
            MainForm.DefInstance.Treewebview.Font = My.Settings.lbrip011
            MainForm.DefInstance.treeView1.Font = My.Settings.lbrip011
            MainForm.DefInstance.rtxt_instr.Font = My.Settings.lbrip011


        Catch ex As Exception
            programissue(ex.Message.ToString, "changefontsize")
        End Try
    End Sub
    ''' <summary>
    ''' Applies saved colours by group: tree views, menu and tool strips, list views, every tab page
    ''' of both tab controls, and a set of panels each share one setting per group.
    ''' </summary>
    Public Sub changecolorback()
        Dim itab As Integer = 0
        Try
            MainForm.DefInstance.treenetwork.BackColor = My.Settings.treenetwork
            MainForm.DefInstance.treeburn.BackColor = My.Settings.treenetwork
            MainForm.DefInstance.mnuaudiovideoopts.BackColor = My.Settings.mnuaudiovideoopts
            MainForm.DefInstance.toolstripav.BackColor = My.Settings.mnuaudiovideoopts
            MainForm.DefInstance.ToolStriprip.BackColor = My.Settings.mnuaudiovideoopts
            MainForm.DefInstance.ToolStripburn.BackColor = My.Settings.mnuaudiovideoopts
            MainForm.DefInstance.MenuStrip1.BackColor = My.Settings.mnuaudiovideoopts


            MainForm.DefInstance.lstmusicplay.BackColor = My.Settings.lstmusicplay
            MainForm.DefInstance.vwriptrackslist.BackColor = My.Settings.lstmusicplay
            MainForm.DefInstance.lstvwburn.BackColor = My.Settings.lstmusicplay

            For itab = 0 To MainForm.DefInstance.TabControl1.TabCount - 1
                MainForm.DefInstance.TabControl1.TabPages(itab).BackColor = My.Settings.TabControl1
            Next

            For itab = 0 To MainForm.DefInstance.tabmain.TabCount - 1
                MainForm.DefInstance.tabmain.TabPages(itab).BackColor = My.Settings.TabControl1
            Next

            MainForm.DefInstance.pan_datafiles.BackColor = My.Settings.panel_units
            MainForm.DefInstance.grpbox_chemical.BackColor = My.Settings.panel_units
            MainForm.DefInstance.panel_equations.BackColor = My.Settings.panel_units
            MainForm.DefInstance.GroupBox2.BackColor = My.Settings.panel_units
            MainForm.DefInstance.GroupBox3.BackColor = My.Settings.panel_units
            MainForm.DefInstance.impan.BackColor = My.Settings.panel_units
            MainForm.DefInstance.pan_heat.BackColor = My.Settings.panel_units
        Catch ex As Exception
            programissue(ex.Message.ToString, "changecolorback")
        End Try
    End Sub
    ''' <summary>
    ''' Loads webtreeuser.txt into Treewebview in the same "Header:" and "Cname:...ctextnode:..."
    ''' format, creating the file with a "UserDefined" header when missing. The tree is not cleared
    ''' first, so each call adds the stored nodes again. Every header node is keyed "Web", and
    ''' children attach to the latest header.
    ''' </summary>
    Public Sub Webfilltreenetwork()
        Dim arrfiles As New ArrayList

        Dim snewfilename As String
        Dim snewtempfilename As String
        Dim snewfile As String
        Dim foundnode1 As TreeNode
        Dim nodefound As New TreeNode
        snewfilename = "treeuser.txt"
        snewfile = Application.StartupPath & "\avfiles\"
        snewtempfilename = "treeusertemp.txt"


        Dim nodefound1 As New TreeNode


        ' Load web treel

        Try


            ' The file names set at the top are replaced here, so only the web tree's files are
            ' read.
            snewfilename = "webtreeuser.txt"
            snewfile = Application.StartupPath & "\avfiles\"
            snewtempfilename = "webtreeusertemp.txt"
            Dim sr As StreamReader
            Dim icntposx As Integer
            Dim snodename As String
            Dim stxtname As String
            Dim sdisplaypath As String
            Dim strdisplayname As String

            Dim slength As Integer

            If File.Exists(snewfile & snewfilename) Then

            Else
                Dim sw1 As StreamWriter
                sw1 = File.CreateText(snewfile & snewfilename)
                sw1.WriteLine("Header:" & "UserDefined")

                sw1.Close()
            End If

            sr = File.OpenText(snewfile & snewfilename)
            While Not sr.EndOfStream
                sdisplaypath = sr.ReadLine

                If sdisplaypath.Contains("Header:") Then
                    slength = "Header".Length + 1
                    strdisplayname = sdisplaypath.Substring(slength, sdisplaypath.Length - slength)
                    nodefound = MainForm.DefInstance.Treewebview.Nodes.Add("Web", strdisplayname)


                End If

                If sdisplaypath.Contains("Cname:") Then
                    icntposx = sdisplaypath.LastIndexOf("ctextnode:")
                    snodename = sdisplaypath.Substring("Cname:".Length, icntposx - "Cname:".Length)
                    stxtname = sdisplaypath.Substring(icntposx + "ctextnode:".Length, sdisplaypath.Length - (icntposx + "ctextnode:".Length))

                    foundnode1 = nodefound.Nodes.Add(snodename, stxtname)
                End If

            End While

            sr.Close()

        Catch ex As Exception
            programissue(ex.Message.ToString, "Webfilltreenetwork")
        End Try
    End Sub


End Module
