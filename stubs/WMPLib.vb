' Stand-in for the Windows Media Player control (COM WMPLib and its ActiveX wrapper AxWMPLib), which
' this machine does not have. It plays nothing aloud but keeps a player's state: the open media and
' playlist, the play state (raising PlayStateChange), the position running with the clock up to the
' item's length (read from WAVE files; other media have no known length and never end), settings
' and modes. Named playlists
' last between runs in a text file under the user's application-data folder. A CD drive exists only
' while CHEMMATHS_CD_FOLDER names a folder standing for its disc (ripped, burnt and erased).
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO

Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped
        wmppsPaused
        wmppsPlaying
        wmppsScanForward
        wmppsScanReverse
        wmppsBuffering
        wmppsWaiting
        wmppsMediaEnded
        wmppsTransitioning
        wmppsReady
        wmppsReconnecting
        wmppsLast
    End Enum

    Public Enum WMPBurnState
        wmpbsUnknown = 0
        wmpbsBusy
        wmpbsReady
        wmpbsWaitingForDisc
        wmpbsRefreshStatusPending
        wmpbsPreparingToBurn
        wmpbsBurning
        wmpbsStopped
        wmpbsErasing
        wmpbsDownloading
    End Enum

    Public Enum WMPRipState
        wmprsUnknown = 0
        wmprsRipping
        wmprsStopped
    End Enum

    Public Enum WMPBurnFormat
        wmpbfAudioCD = 0
        wmpbfDataCD
    End Enum

    Public Interface IWMPMedia
        ReadOnly Property sourceURL As String
        Property name As String
        ReadOnly Property duration As Double
        ReadOnly Property durationString As String
        ReadOnly Property attributeCount As Integer
        Function getAttributeName(ByVal index As Integer) As String
        Function getItemInfo(ByVal attribute As String) As String
        Sub setItemInfo(ByVal attribute As String, ByVal value As String)
    End Interface

    Public Interface IWMPPlaylist
        ReadOnly Property count As Integer
        Property name As String
        ReadOnly Property attributeName(ByVal index As Integer) As String
        ReadOnly Property Item(ByVal index As Integer) As IWMPMedia
        Function getItemInfo(ByVal attribute As String) As String
        Sub appendItem(ByVal item As IWMPMedia)
        Sub removeItem(ByVal item As IWMPMedia)
    End Interface

    Public Interface IWMPPlaylistArray
        ReadOnly Property count As Integer
        ReadOnly Property Item(ByVal index As Integer) As IWMPPlaylist
    End Interface

    Public Interface IWMPPlaylistCollection
        Function newPlaylist(ByVal name As String) As IWMPPlaylist
        Function getAll() As IWMPPlaylistArray
        Function getByName(ByVal name As String) As IWMPPlaylistArray
        Sub remove(ByVal playlist As IWMPPlaylist)
    End Interface

    Public Interface IWMPControls
        Sub play()
        Sub pause()
        Sub [stop]()
        Sub fastForward()
        Sub fastReverse()
        Sub [next]()
        Sub previous()
        Property currentItem As IWMPMedia
        Property currentPosition As Double
        ReadOnly Property currentPositionString As String
        Function isAvailable(ByVal name As String) As Boolean
    End Interface

    Public Interface IWMPControls2
        Inherits IWMPControls
    End Interface

    Public Interface IWMPControls3
        Inherits IWMPControls2
    End Interface

    Public Interface IWMPSettings
        Property autoStart As Boolean
        Property balance As Integer
        Property volume As Integer
        Property mute As Boolean
        Sub setMode(ByVal modeName As String, ByVal value As Boolean)
        Function getMode(ByVal modeName As String) As Boolean
    End Interface

    ' MainForm implements this one too (MainForm.10.vb), so it keeps exactly these three members.
    Public Interface IWMPCdrom
        ReadOnly Property driveSpecifier As String
        Sub eject()
        ReadOnly Property Playlist As IWMPPlaylist
    End Interface

    Public Interface IWMPCdromCollection
        ReadOnly Property count As Integer
        Function Item(ByVal index As Integer) As IWMPCdrom
        Function getByDriveSpecifier(ByVal driveSpecifier As String) As IWMPCdrom
    End Interface

    Public Interface IWMPCdromRip
        ReadOnly Property ripState As WMPRipState
        ReadOnly Property ripProgress As Integer
        Sub startRip()
        Sub stopRip()
    End Interface

    Public Interface IWMPCdromBurn
        Function isAvailable(ByVal item As String) As Boolean
        Function getItemInfo(ByVal item As String) As String
        Property label As String
        Property burnFormat As WMPBurnFormat
        Property burnPlaylist As IWMPPlaylist
        ReadOnly Property burnState As WMPBurnState
        ReadOnly Property burnProgress As Integer
        Sub refreshStatus()
        Sub startBurn()
        Sub stopBurn()
        Sub [erase]()
    End Interface

    ''' <summary>Attributes by name, case ignored, in the order first set; unknown ones read as "".</summary>
    Public MustInherit Class WMPAttributes
        Protected ReadOnly Info As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Protected ReadOnly Names As New List(Of String)

        Protected Function ReadInfo(ByVal attribute As String) As String
            Dim value As String = Nothing
            Return If(Info.TryGetValue(If(attribute, ""), value), value, "")
        End Function

        Protected Sub WriteInfo(ByVal attribute As String, ByVal value As String)
            If Not Info.ContainsKey(attribute) Then Names.Add(attribute)
            Info(attribute) = If(value, "")
        End Sub
    End Class

    ''' <summary>One media item: its source, a name, a duration (read from a WAVE file, else 0 until set) and attributes.</summary>
    Public Class WMPMedia
        Inherits WMPAttributes
        Implements IWMPMedia

        Private Shared ReadOnly fixedNames() As String = {"SourceURL", "Title", "Duration"}
        ' Seconds; below 0 until read from LocalFile on first use.
        Private length As Double = -1
        ' The file holding the media's data: for a CD track, the file in the disc folder.
        Friend LocalFile As String

        Public Sub New(ByVal url As String)
            sourceURL = If(url, "")
            name = NameFromUrl(sourceURL)
            LocalFile = sourceURL
        End Sub

        ' The last part of a path or URL (either slash), without its extension.
        Friend Shared Function NameFromUrl(ByVal url As String) As String
            Dim s As String = If(url, "").TrimEnd("/"c, "\"c)
            s = s.Substring(s.LastIndexOfAny(New Char() {"/"c, "\"c}) + 1)
            Dim dot As Integer = s.LastIndexOf("."c)
            Return If(dot > 0, s.Substring(0, dot), s)
        End Function

        ' A RIFF WAVE file's length in seconds and bit rate in bits per second, from its "fmt " and
        ' "data" chunks; False for any other or unreadable file.
        Friend Shared Function ReadWave(ByVal file As String, ByRef seconds As Double, ByRef bitRate As Integer) As Boolean
            Try
                Using r As New BinaryReader(IO.File.OpenRead(file))
                    Dim ascii As Func(Of String) = Function() Text.Encoding.ASCII.GetString(r.ReadBytes(4))
                    If ascii() <> "RIFF" OrElse r.ReadInt32() < 0 OrElse ascii() <> "WAVE" Then Return False
                    Dim byteRate As Integer = 0
                    Do While r.BaseStream.Position + 8 <= r.BaseStream.Length
                        Dim id As String = ascii()
                        Dim size As Integer = r.ReadInt32()
                        Dim nextChunk As Long = r.BaseStream.Position + size + (size And 1)
                        If id = "fmt " Then
                            r.ReadBytes(8)
                            byteRate = r.ReadInt32()
                        ElseIf id = "data" AndAlso byteRate > 0 Then
                            seconds = size / byteRate
                            bitRate = byteRate * 8
                            Return True
                        End If
                        r.BaseStream.Position = nextChunk
                    Loop
                End Using
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse
                                       TypeOf ex Is ArgumentException OrElse TypeOf ex Is NotSupportedException
            End Try
            Return False
        End Function

        Private ReadOnly Property Seconds As Double
            Get
                If length < 0 Then
                    length = 0
                    ReadWave(LocalFile, length, 0)
                End If
                Return length
            End Get
        End Property

        ' Seconds as "mm:ss"; the minutes may pass 59.
        Friend Shared Function FormatTime(ByVal seconds As Double) As String
            Dim whole As Long = CLng(Math.Floor(Math.Max(0, seconds)))
            Return String.Format("{0:00}:{1:00}", whole \ 60, whole Mod 60)
        End Function

        Public ReadOnly Property sourceURL As String Implements IWMPMedia.sourceURL
        Public Property name As String Implements IWMPMedia.name
        Public ReadOnly Property duration As Double Implements IWMPMedia.duration
            Get
                Return Seconds
            End Get
        End Property
        Public ReadOnly Property durationString As String Implements IWMPMedia.durationString
            Get
                Return FormatTime(Seconds)
            End Get
        End Property
        Public ReadOnly Property attributeCount As Integer Implements IWMPMedia.attributeCount
            Get
                Return fixedNames.Length + Names.Count
            End Get
        End Property

        Public Function getAttributeName(ByVal index As Integer) As String Implements IWMPMedia.getAttributeName
            Return If(index < fixedNames.Length, fixedNames(index), Names(index - fixedNames.Length))
        End Function

        Public Function getItemInfo(ByVal attribute As String) As String Implements IWMPMedia.getItemInfo
            Select Case If(attribute, "").ToLowerInvariant()
                Case "sourceurl" : Return sourceURL
                Case "title", "name" : Return name
                Case "duration" : Return Seconds.ToString(CultureInfo.InvariantCulture)
                Case "durationstring" : Return durationString
                Case Else : Return ReadInfo(attribute)
            End Select
        End Function

        Public Sub setItemInfo(ByVal attribute As String, ByVal value As String) Implements IWMPMedia.setItemInfo
            Select Case If(attribute, "").ToLowerInvariant()
                Case "sourceurl", "durationstring" : Throw New ArgumentException(attribute & " is read-only.")
                Case "title", "name" : name = value
                ' Duration can be set here, and a value that does not parse leaves the length at
                ' 0; in the real player Duration is a read-only attribute.
                Case "duration" : Double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, length)
                Case Else : WriteInfo(attribute, value)
            End Select
        End Sub
    End Class

    ''' <summary>A named list of media; a list in the library saves the library when it changes.</summary>
    Public Class WMPPlaylist
        Inherits WMPAttributes
        Implements IWMPPlaylist

        Private listName As String
        Private ReadOnly items As New List(Of IWMPMedia)
        Friend Library As WMPPlaylistCollection

        Public Sub New(ByVal name As String)
            listName = If(name, "")
        End Sub

        Private Sub Changed()
            If Library IsNot Nothing Then Library.Save()
        End Sub

        Friend Sub AddLoaded(ByVal item As IWMPMedia)
            items.Add(item)
        End Sub

        Friend Sub setItemInfo(ByVal attribute As String, ByVal value As String)
            WriteInfo(attribute, value)
        End Sub

        Public ReadOnly Property count As Integer Implements IWMPPlaylist.count
            Get
                Return items.Count
            End Get
        End Property
        Public Property name As String Implements IWMPPlaylist.name
            Get
                Return listName
            End Get
            Set(ByVal value As String)
                listName = If(value, "")
                Changed()
            End Set
        End Property
        Public ReadOnly Property Item(ByVal index As Integer) As IWMPMedia Implements IWMPPlaylist.Item
            Get
                Return items(index)
            End Get
        End Property
        Public ReadOnly Property attributeName(ByVal index As Integer) As String Implements IWMPPlaylist.attributeName
            Get
                Return If(index = 0, "Name", Names(index - 1))
            End Get
        End Property

        Public Function getItemInfo(ByVal attribute As String) As String Implements IWMPPlaylist.getItemInfo
            Return If(String.Equals(attribute, "Name", StringComparison.OrdinalIgnoreCase), listName, ReadInfo(attribute))
        End Function

        Public Sub appendItem(ByVal item As IWMPMedia) Implements IWMPPlaylist.appendItem
            If item Is Nothing Then Throw New ArgumentNullException("item")
            items.Add(item)
            Changed()
        End Sub

        Public Sub removeItem(ByVal item As IWMPMedia) Implements IWMPPlaylist.removeItem
            If items.Remove(item) Then Changed()
        End Sub
    End Class

    Public Class WMPPlaylistArray
        Implements IWMPPlaylistArray

        Private ReadOnly lists As List(Of IWMPPlaylist)

        Public Sub New(ByVal lists As IEnumerable(Of IWMPPlaylist))
            Me.lists = New List(Of IWMPPlaylist)(lists)
        End Sub

        Public ReadOnly Property count As Integer Implements IWMPPlaylistArray.count
            Get
                Return lists.Count
            End Get
        End Property
        Public ReadOnly Property Item(ByVal index As Integer) As IWMPPlaylist Implements IWMPPlaylistArray.Item
            Get
                Return lists(index)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The user's named playlists, kept in a text file: a line "#playlist:name" starts a list and each
    ''' line after it is one item's source. The file is read once and written on every change.
    ''' </summary>
    Public Class WMPPlaylistCollection
        Implements IWMPPlaylistCollection

        Private Const Header As String = "#playlist:"
        Private Shared userLibrary As WMPPlaylistCollection
        Private ReadOnly lists As New List(Of WMPPlaylist)
        Private ReadOnly file As String

        Public Shared ReadOnly Property DefaultFile As String = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ChemMaths", "playlists.txt")

        ' One library for every player in the process, as the real player's library is per user.
        Friend Shared ReadOnly Property ForUser As WMPPlaylistCollection
            Get
                If userLibrary Is Nothing Then userLibrary = New WMPPlaylistCollection(DefaultFile)
                Return userLibrary
            End Get
        End Property

        Public Sub New(ByVal file As String)
            Me.file = file
            If Not IO.File.Exists(file) Then Return
            Dim current As WMPPlaylist = Nothing
            For Each line As String In IO.File.ReadAllLines(file)
                If line.StartsWith(Header, StringComparison.Ordinal) Then
                    current = New WMPPlaylist(line.Substring(Header.Length)) With {.Library = Me}
                    lists.Add(current)
                ElseIf current IsNot Nothing AndAlso line.Length > 0 Then
                    current.AddLoaded(New WMPMedia(line))
                End If
            Next
        End Sub

        Friend Sub Save()
            Dim lines As New List(Of String)
            For Each list As WMPPlaylist In lists
                lines.Add(Header & list.name)
                For i As Integer = 0 To list.count - 1
                    lines.Add(list.Item(i).sourceURL)
                Next
            Next
            Try
                Directory.CreateDirectory(Path.GetDirectoryName(file))
                IO.File.WriteAllLines(file, lines.ToArray())
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Trace.WriteLine("Playlists not saved to " & file & ": " & ex.Message)
            End Try
        End Sub

        Public Function newPlaylist(ByVal name As String) As IWMPPlaylist Implements IWMPPlaylistCollection.newPlaylist
            Dim list As New WMPPlaylist(name) With {.Library = Me}
            lists.Add(list)
            Save()
            Return list
        End Function

        Public Function getAll() As IWMPPlaylistArray Implements IWMPPlaylistCollection.getAll
            Return New WMPPlaylistArray(lists)
        End Function

        Public Function getByName(ByVal name As String) As IWMPPlaylistArray Implements IWMPPlaylistCollection.getByName
            Return New WMPPlaylistArray(lists.FindAll(Function(l) String.Equals(l.name, name, StringComparison.OrdinalIgnoreCase)))
        End Function

        Public Sub remove(ByVal playlist As IWMPPlaylist) Implements IWMPPlaylistCollection.remove
            Dim list As WMPPlaylist = TryCast(playlist, WMPPlaylist)
            If list Is Nothing OrElse Not lists.Remove(list) Then Return
            list.Library = Nothing
            Save()
        End Sub
    End Class

    Public Class WMPSettings
        Implements IWMPSettings

        Private pan As Integer
        Private level As Integer = 50
        Private ReadOnly modes As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Friend Event ModeChanged(ByVal modeName As String, ByVal value As Boolean)

        Public Property autoStart As Boolean = True Implements IWMPSettings.autoStart
        Public Property mute As Boolean Implements IWMPSettings.mute
        ' -100 (left) to 100 (right).
        Public Property balance As Integer Implements IWMPSettings.balance
            Get
                Return pan
            End Get
            Set(ByVal value As Integer)
                pan = Math.Max(-100, Math.Min(100, value))
            End Set
        End Property
        ' 0 to 100.
        Public Property volume As Integer Implements IWMPSettings.volume
            Get
                Return level
            End Get
            Set(ByVal value As Integer)
                level = Math.Max(0, Math.Min(100, value))
            End Set
        End Property

        ' Modes such as "loop", "shuffle" and "autoRewind"; a change raises the player's ModeChange.
        Public Sub setMode(ByVal modeName As String, ByVal value As Boolean) Implements IWMPSettings.setMode
            If modes.ContainsKey(modeName) AndAlso modes(modeName) = value Then Return
            modes(modeName) = value
            RaiseEvent ModeChanged(modeName, value)
        End Sub

        Public Function getMode(ByVal modeName As String) As Boolean Implements IWMPSettings.getMode
            Dim value As Boolean
            ' A mode never set reads False here, autoRewind included, whereas the real player
            ' starts with autoRewind on.
            Return modes.TryGetValue(modeName, value) AndAlso value
        End Function
    End Class

    ''' <summary>
    ''' The transport: the open playlist, its current item and position, and the play state. The
    ''' position runs with the clock while playing (five times as fast scanning forward or back);
    ''' an item whose duration is known ends there and the next one plays (CheckEnd).
    ''' </summary>
    Public Class WMPControls
        Implements IWMPControls3

        Private ReadOnly settings As WMPSettings
        Private ReadOnly random As New Random()
        Private state As WMPPlayState = WMPPlayState.wmppsUndefined
        Private list As IWMPPlaylist
        Private media As IWMPMedia
        Private index As Integer = -1
        Private position As Double
        ' Time since position was last set.
        Private ReadOnly clock As Stopwatch = Stopwatch.StartNew()
        Friend Event StateChanged(ByVal newState As WMPPlayState)

        Friend Sub New(ByVal settings As WMPSettings)
            Me.settings = settings
        End Sub

        Friend ReadOnly Property PlayState As WMPPlayState
            Get
                Return state
            End Get
        End Property
        Private ReadOnly Property Active As Boolean
            Get
                Return state = WMPPlayState.wmppsPlaying OrElse state = WMPPlayState.wmppsScanForward OrElse state = WMPPlayState.wmppsScanReverse
            End Get
        End Property
        ' Seconds of media per second of time in the current state.
        Private ReadOnly Property Rate As Double
            Get
                Select Case state
                    Case WMPPlayState.wmppsPlaying : Return 1
                    Case WMPPlayState.wmppsScanForward : Return 5
                    Case WMPPlayState.wmppsScanReverse : Return -5
                    Case Else : Return 0
                End Select
            End Get
        End Property
        ' Opening a playlist makes its first item current: ready, or playing when autoStart is on.
        Friend Property Playlist As IWMPPlaylist
            Get
                Return list
            End Get
            Set(ByVal value As IWMPPlaylist)
                If value Is Nothing OrElse value.count = 0 Then
                    Close()
                    list = value
                    Return
                End If
                list = value
                OpenItem(0)
                SetState(WMPPlayState.wmppsReady)
                If settings.autoStart Then play()
            End Set
        End Property

        Friend Sub Close()
            list = Nothing
            media = Nothing
            index = -1
            currentPosition = 0
            SetState(WMPPlayState.wmppsUndefined)
        End Sub

        ' The position reached so far is kept before the rate changes with the state.
        Private Sub SetState(ByVal newState As WMPPlayState)
            If state = newState Then Return
            currentPosition = currentPosition
            state = newState
            RaiseEvent StateChanged(newState)
        End Sub

        Private Sub OpenItem(ByVal i As Integer)
            index = i
            media = list.Item(i)
            currentPosition = 0
        End Sub

        ' At the end of an item whose duration is known, the media ends and the next item plays, or
        ' the player stops at the start; scanning back to the start plays on from there.
        Friend Sub CheckEnd()
            If media Is Nothing OrElse media.duration <= 0 Then Return
            If state = WMPPlayState.wmppsScanReverse AndAlso currentPosition <= 0 Then
                SetState(WMPPlayState.wmppsPlaying)
            ElseIf Active AndAlso currentPosition >= media.duration Then
                SetState(WMPPlayState.wmppsMediaEnded)
                Dim target As Integer = Neighbour(1)
                If target >= 0 Then
                    OpenItem(target)
                    SetState(WMPPlayState.wmppsTransitioning)
                    SetState(WMPPlayState.wmppsPlaying)
                Else
                    ' The position goes back to 0 whatever the autoRewind mode holds; the real
                    ' player leaves it at the end when autoRewind is off.
                    currentPosition = 0
                    SetState(WMPPlayState.wmppsStopped)
                End If
            End If
        End Sub

        ' The index next (+1) or previous (-1) goes to, after the loop and shuffle modes; -1 for none.
        Private Function Neighbour(ByVal delta As Integer) As Integer
            If list Is Nothing OrElse list.count = 0 Then Return -1
            Dim n As Integer = list.count
            If settings.getMode("shuffle") AndAlso n > 1 Then Return (index + 1 + random.Next(n - 1)) Mod n
            Dim target As Integer = index + delta
            If target >= 0 AndAlso target < n Then Return target
            Return If(settings.getMode("loop"), (target + n) Mod n, -1)
        End Function

        ' Playing goes on with the new item; otherwise it waits, ready.
        Private Sub MoveTo(ByVal target As Integer)
            If target < 0 Then Return
            Dim wasActive As Boolean = Active
            OpenItem(target)
            If wasActive Then
                SetState(WMPPlayState.wmppsTransitioning)
                SetState(WMPPlayState.wmppsPlaying)
            Else
                SetState(WMPPlayState.wmppsReady)
            End If
        End Sub

        Public Sub play() Implements IWMPControls.play
            If media Is Nothing Then
                If list Is Nothing OrElse list.count = 0 Then Return
                OpenItem(0)
            End If
            SetState(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause() Implements IWMPControls.pause
            If Active Then SetState(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]() Implements IWMPControls.[stop]
            If media Is Nothing Then Return
            currentPosition = 0
            SetState(WMPPlayState.wmppsStopped)
        End Sub

        Public Sub fastForward() Implements IWMPControls.fastForward
            If media IsNot Nothing Then SetState(WMPPlayState.wmppsScanForward)
        End Sub

        Public Sub fastReverse() Implements IWMPControls.fastReverse
            If media IsNot Nothing Then SetState(WMPPlayState.wmppsScanReverse)
        End Sub

        Public Sub [next]() Implements IWMPControls.[next]
            MoveTo(Neighbour(1))
        End Sub

        Public Sub previous() Implements IWMPControls.previous
            MoveTo(Neighbour(-1))
        End Sub

        ' Setting an item of the open playlist moves to it; any other item is opened alone.
        Public Property currentItem As IWMPMedia Implements IWMPControls.currentItem
            Get
                Return media
            End Get
            Set(ByVal value As IWMPMedia)
                If value Is Nothing Then Return
                Dim found As Integer = -1
                For i As Integer = 0 To If(list Is Nothing, 0, list.count) - 1
                    If list.Item(i) Is value Then found = i
                Next
                If found < 0 Then
                    Dim alone As New WMPPlaylist(value.name)
                    alone.appendItem(value)
                    list = alone
                    found = 0
                End If
                MoveTo(found)
            End Set
        End Property
        ' Seconds from the start of the current item, kept within its duration when that is known.
        Public Property currentPosition As Double Implements IWMPControls.currentPosition
            Get
                If media Is Nothing Then Return position
                Dim p As Double = Math.Max(0, position + clock.Elapsed.TotalSeconds * Rate)
                Return If(media.duration > 0, Math.Min(p, media.duration), p)
            End Get
            Set(ByVal value As Double)
                position = Math.Max(0, value)
                If media IsNot Nothing AndAlso media.duration > 0 Then position = Math.Min(position, media.duration)
                clock.Restart()
            End Set
        End Property
        ' "" when nothing is open, else the position as "mm:ss".
        Public ReadOnly Property currentPositionString As String Implements IWMPControls.currentPositionString
            Get
                Return If(media Is Nothing, "", WMPMedia.FormatTime(currentPosition))
            End Get
        End Property

        Public Function isAvailable(ByVal name As String) As Boolean Implements IWMPControls.isAvailable
            Select Case If(name, "").ToLowerInvariant()
                Case "play" : Return state <> WMPPlayState.wmppsPlaying AndAlso (media IsNot Nothing OrElse (list IsNot Nothing AndAlso list.count > 0))
                Case "pause", "fastforward", "fastreverse" : Return Active
                Case "stop" : Return Active OrElse state = WMPPlayState.wmppsPaused
                Case "next" : Return Neighbour(1) >= 0
                Case "previous" : Return Neighbour(-1) >= 0
                ' Names such as currentPosition, currentItem and step give False here even with
                ' media open, where the real player reports them available when it can carry them
                ' out.
                Case Else : Return False
            End Select
        End Function
    End Class

    ''' <summary>
    ''' A CD drive whose disc is the folder that CHEMMATHS_CD_FOLDER names when the drive is used: each
    ''' file in it, by name, is a track whose source is that file; an empty folder is a blank disc and a
    ''' missing one an empty drive. The disc holds 360,000 sectors of 2048 bytes (an 80-minute CD-R).
    ''' Ripping copies the tracks marked "SelectedForRip" into the player's rip folder, burning copies
    ''' the burn playlist's files onto the disc, and erasing empties it. Copies run a step a timer
    ''' tick at the drive's speed, and a burn then closes the disc. Only burn state changes are told.
    ''' </summary>
    Public Class WMPCdrom
        Implements IWMPCdrom, IWMPCdromRip, IWMPCdromBurn

        Private Const ErrorNotReady As Integer = &H80070015
        Private Const ErrorInvalidArg As Integer = &H80070057
        Private Const ErrorDiskFull As Integer = &H80070070
        Private Const DiscSectors As Long = 360000
        Private Const SectorBytes As Long = 2048
        ' 4x CD speed (4 x 176,400 bytes a second) in steps of 100 ms.
        Private Const StepBytes As Integer = 70560
        ' Closing a burnt disc takes 20 steps (2 s; a real drive takes longer), at 100 %.
        Private Const ClosingSteps As Integer = 20
        ' Where the player keeps its rip folder (value RipFolder); without it tracks go to My Music.
        Private Const RipOptionsKey As String = "Software\Microsoft\MediaPlayer\Preferences"
        Private ReadOnly number As Integer
        Private disc As WMPPlaylist
        Private readFrom As String
        Private rip As WMPRipState = WMPRipState.wmprsUnknown
        Private burn As WMPBurnState
        ' The copy under way: {source, target} pairs, the disc indexes of the tracks ripped (Nothing
        ' for a burn), the pair being copied, its open files, and the bytes done of all.
        Private WithEvents stepper As New System.Windows.Forms.Timer With {.Interval = 100}
        Private copies As New List(Of String())
        Private ripTracks As List(Of Integer)
        Private current, closing As Integer
        Private input, output As FileStream
        Private totalBytes, doneBytes As Long
        Friend Event MediaChanged(ByVal cdromNum As Integer)
        Friend Event BurnStateChanged(ByVal drive As WMPCdrom, ByVal state As WMPBurnState)
        Friend Event BurnError(ByVal drive As WMPCdrom, ByVal hrError As Integer)

        Friend Sub New(ByVal number As Integer, ByVal driveSpecifier As String)
            Me.number = number
            Me.driveSpecifier = driveSpecifier
            burn = IdleState()
        End Sub

        Friend Shared ReadOnly Property DiscFolder As String
            Get
                Return Environment.GetEnvironmentVariable("CHEMMATHS_CD_FOLDER")
            End Get
        End Property
        Private ReadOnly Property HasDisc As Boolean
            Get
                Return Directory.Exists(DiscFolder)
            End Get
        End Property
        Private ReadOnly Property Writable As Boolean
            Get
                Return HasDisc AndAlso (New DirectoryInfo(DiscFolder).Attributes And FileAttributes.ReadOnly) = 0
            End Get
        End Property
        Private ReadOnly Property Percent As Integer
            Get
                Return If(totalBytes = 0, 0, CInt(doneBytes * 100 \ totalBytes))
            End Get
        End Property

        Private Function IdleState() As WMPBurnState
            Return If(HasDisc, WMPBurnState.wmpbsReady, WMPBurnState.wmpbsWaitingForDisc)
        End Function

        Private Sub SetBurnState(ByVal state As WMPBurnState)
            If burn = state Then Return
            burn = state
            RaiseEvent BurnStateChanged(Me, state)
        End Sub

        ' A file's size on the disc, in whole sectors.
        Private Shared Function OnDisc(ByVal file As String) As Long
            Return ((New FileInfo(file).Length + SectorBytes - 1) \ SectorBytes) * SectorBytes
        End Function

        Public ReadOnly Property driveSpecifier As String Implements IWMPCdrom.driveSpecifier

        ' The tray opens: the disc is read afresh next time, and the player hears of the change.
        Public Sub eject() Implements IWMPCdrom.eject
            disc = Nothing
            RaiseEvent MediaChanged(number)
        End Sub

        Public ReadOnly Property Playlist As IWMPPlaylist Implements IWMPCdrom.Playlist
            Get
                If disc IsNot Nothing AndAlso readFrom = DiscFolder Then Return disc
                readFrom = DiscFolder
                disc = New WMPPlaylist(WMPMedia.NameFromUrl(readFrom))
                If HasDisc Then
                    Dim files() As String = Directory.GetFiles(readFrom)
                    Array.Sort(files, StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To files.Length - 1
                        disc.AddLoaded(New WMPMedia(files(i)))
                    Next
                End If
                Return disc
            End Get
        End Property
        Public ReadOnly Property ripState As WMPRipState Implements IWMPCdromRip.ripState
            Get
                Return rip
            End Get
        End Property
        Public ReadOnly Property ripProgress As Integer Implements IWMPCdromRip.ripProgress
            Get
                Return If(ripTracks Is Nothing, 0, Percent)
            End Get
        End Property

        ' Copies the tracks marked "SelectedForRip" into the rip folder, under their file names.
        Public Sub startRip() Implements IWMPCdromRip.startRip
            If Playlist.count = 0 OrElse stepper.Enabled Then Return
            Dim target As String = Nothing
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RipOptionsKey)
                If key IsNot Nothing Then target = CStr(key.GetValue("RipFolder"))
            End Using
            If String.IsNullOrEmpty(target) Then target = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            Dim tracks As New List(Of Integer)
            Dim pairs As New List(Of String())
            For i As Integer = 0 To disc.count - 1
                Dim track As WMPMedia = CType(disc.Item(i), WMPMedia)
                If String.Equals(track.getItemInfo("SelectedForRip"), "True", StringComparison.OrdinalIgnoreCase) Then
                    track.setItemInfo("RipProgress", "0")
                    tracks.Add(i)
                    ' Tracks are copied byte for byte under their own file names; the real player
                    ' encodes ripped audio in its chosen rip format and names the files by its rip
                    ' settings.
                    pairs.Add({track.LocalFile, Path.Combine(target, Path.GetFileName(track.LocalFile))})
                End If
            Next
            If tracks.Count = 0 Then Return
            Directory.CreateDirectory(target)
            ripTracks = tracks
            disc.setItemInfo("CurrentRipTrackIndex", tracks(0).ToString(CultureInfo.InvariantCulture))
            rip = WMPRipState.wmprsRipping
            BeginCopies(pairs)
        End Sub

        Public Sub stopRip() Implements IWMPCdromRip.stopRip
            If rip = WMPRipState.wmprsRipping Then EndCopies(False)
        End Sub

        Private Sub BeginCopies(ByVal pairs As List(Of String()))
            copies = pairs
            current = 0
            closing = 0
            doneBytes = 0
            totalBytes = 0
            For Each pair As String() In pairs
                totalBytes += New FileInfo(pair(0)).Length
            Next
            stepper.Start()
        End Sub

        ' One step: up to StepBytes more bytes copied, file after file; a rip marks its track's progress.
        Private Sub stepper_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles stepper.Tick
            Dim buffer(StepBytes - 1) As Byte
            Dim room As Integer = StepBytes
            Try
                While room > 0 AndAlso current < copies.Count
                    If input Is Nothing Then
                        input = File.OpenRead(copies(current)(0))
                        output = File.Create(copies(current)(1))
                    End If
                    Dim n As Integer = input.Read(buffer, 0, room)
                    output.Write(buffer, 0, n)
                    room -= n
                    doneBytes += n
                    If ripTracks IsNot Nothing Then
                        disc.setItemInfo("CurrentRipTrackIndex", ripTracks(current).ToString(CultureInfo.InvariantCulture))
                        disc.Item(ripTracks(current)).setItemInfo("RipProgress", If(input.Length = 0, 100, input.Position * 100 \ input.Length).ToString(CultureInfo.InvariantCulture))
                    End If
                    If input.Position = input.Length Then
                        CloseFiles()
                        current += 1
                    End If
                End While
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                If ripTracks Is Nothing Then RaiseEvent BurnError(Me, ex.HResult)
                EndCopies(False)
                Return
            End Try
            If current < copies.Count Then Return
            If ripTracks Is Nothing AndAlso closing < ClosingSteps Then closing += 1 Else EndCopies(True)
        End Sub

        Private Sub CloseFiles()
            If input IsNot Nothing Then input.Dispose()
            If output IsNot Nothing Then output.Dispose()
            input = Nothing
            output = Nothing
        End Sub

        ' The copy ends, whole or stopped (a part-copied file is removed). After a whole burn the
        ' disc is ejected, as the player does after burning.
        Private Sub EndCopies(ByVal whole As Boolean)
            stepper.Stop()
            If output IsNot Nothing Then
                Dim part As String = output.Name
                CloseFiles()
                File.Delete(part)
            End If
            If ripTracks IsNot Nothing Then
                rip = WMPRipState.wmprsStopped
                Return
            End If
            SetBurnState(WMPBurnState.wmpbsStopped)
            If whole Then eject()
        End Sub

        Public Function isAvailable(ByVal item As String) As Boolean Implements IWMPCdromBurn.isAvailable
            Select Case If(item, "").ToLowerInvariant()
                Case "disc" : Return HasDisc
                Case "burn", "write", "erase" : Return Writable
                Case Else : Return False
            End Select
        End Function

        ' Sizes in bytes, of whole 2048-byte sectors; AvailableTime in seconds of CD audio (75 sectors a second).
        Public Function getItemInfo(ByVal item As String) As String Implements IWMPCdromBurn.getItemInfo
            Dim total As Long = If(HasDisc, DiscSectors * SectorBytes, 0L)
            Dim free As Long = total
            If HasDisc Then
                For Each file As String In Directory.GetFiles(DiscFolder, "*", SearchOption.AllDirectories)
                    free -= OnDisc(file)
                Next
            End If
            free = Math.Max(0L, free)
            Select Case If(item, "").ToLowerInvariant()
                Case "blank" : Return (HasDisc AndAlso Directory.GetFileSystemEntries(DiscFolder).Length = 0).ToString()
                Case "freespace" : Return free.ToString(CultureInfo.InvariantCulture)
                Case "totalspace" : Return total.ToString(CultureInfo.InvariantCulture)
                Case "availabletime" : Return (free \ SectorBytes \ 75).ToString(CultureInfo.InvariantCulture)
                Case Else : Return ""
            End Select
        End Function

        ''' <summary>
        ''' The label is kept but never written to the disc, unlike the real burner, which gives a
        ''' data disc this volume label.
        ''' </summary>
        Public Property label As String = "" Implements IWMPCdromBurn.label
        ''' <summary>
        ''' burnFormat is never read here: files are copied unchanged for audio and data discs
        ''' alike, where the real player writes CD audio tracks for an audio CD.
        ''' </summary>
        Public Property burnFormat As WMPBurnFormat = WMPBurnFormat.wmpbfAudioCD Implements IWMPCdromBurn.burnFormat
        Public Property burnPlaylist As IWMPPlaylist Implements IWMPCdromBurn.burnPlaylist
        Public ReadOnly Property burnState As WMPBurnState Implements IWMPCdromBurn.burnState
            Get
                Return burn
            End Get
        End Property
        Public ReadOnly Property burnProgress As Integer Implements IWMPCdromBurn.burnProgress
            Get
                Return If(ripTracks Is Nothing, Percent, 0)
            End Get
        End Property

        Public Sub refreshStatus() Implements IWMPCdromBurn.refreshStatus
            If stepper.Enabled Then Return
            disc = Nothing
            SetBurnState(IdleState())
        End Sub

        ' Copies the burn playlist's files onto the disc, under their file names, if they fit.
        Public Sub startBurn() Implements IWMPCdromBurn.startBurn
            If Not Writable Then
                RaiseEvent BurnError(Me, ErrorNotReady)
            ElseIf burnPlaylist Is Nothing OrElse burnPlaylist.count = 0 Then
                RaiseEvent BurnError(Me, ErrorInvalidArg)
            ElseIf Not stepper.Enabled Then
                Dim pairs As New List(Of String())
                Dim need As Long = 0
                For i As Integer = 0 To burnPlaylist.count - 1
                    Dim media As WMPMedia = TryCast(burnPlaylist.Item(i), WMPMedia)
                    Dim file As String = If(media Is Nothing, burnPlaylist.Item(i).sourceURL, media.LocalFile)
                    pairs.Add({file, Path.Combine(DiscFolder, Path.GetFileName(file))})
                    need += OnDisc(file)
                Next
                If need > CLng(getItemInfo("FreeSpace")) Then
                    RaiseEvent BurnError(Me, ErrorDiskFull)
                    Return
                End If
                ripTracks = Nothing
                SetBurnState(WMPBurnState.wmpbsPreparingToBurn)
                BeginCopies(pairs)
                SetBurnState(WMPBurnState.wmpbsBurning)
            End If
        End Sub

        Public Sub stopBurn() Implements IWMPCdromBurn.stopBurn
            If stepper.Enabled AndAlso ripTracks Is Nothing Then EndCopies(False)
        End Sub

        Public Sub [erase]() Implements IWMPCdromBurn.[erase]
            If Not Writable Then
                RaiseEvent BurnError(Me, ErrorNotReady)
            ElseIf Not stepper.Enabled Then
                SetBurnState(WMPBurnState.wmpbsErasing)
                ' Erasing finishes before this call returns, so wmpbsErasing and wmpbsStopped are
                ' raised back to back; the real player erases a rewritable disc in the background
                ' and reports progress meanwhile.
                For Each entry As String In Directory.GetFileSystemEntries(DiscFolder)
                    If Directory.Exists(entry) Then Directory.Delete(entry, True) Else File.Delete(entry)
                Next
                disc = Nothing
                SetBurnState(WMPBurnState.wmpbsStopped)
            End If
        End Sub
    End Class

    ''' <summary>The drives: "E:", there while CHEMMATHS_CD_FOLDER is set, read at each use.</summary>
    Public Class WMPCdromCollection
        Implements IWMPCdromCollection

        ''' <summary>
        ''' This stub always has one drive, named E:, where the real collection lists the machine's
        ''' optical drives under their own letters.
        ''' </summary>
        Friend ReadOnly Drives As New List(Of WMPCdrom) From {New WMPCdrom(0, "E:")}

        Private ReadOnly Property Present As List(Of WMPCdrom)
            Get
                Return If(String.IsNullOrEmpty(WMPCdrom.DiscFolder), New List(Of WMPCdrom), Drives)
            End Get
        End Property

        Public ReadOnly Property count As Integer Implements IWMPCdromCollection.count
            Get
                Return Present.Count
            End Get
        End Property

        Public Function Item(ByVal index As Integer) As IWMPCdrom Implements IWMPCdromCollection.Item
            Return Present(index)
        End Function

        ' "E:", "e" and "E:\" all name drive E:; an unknown drive gives Nothing.
        Public Function getByDriveSpecifier(ByVal driveSpecifier As String) As IWMPCdrom Implements IWMPCdromCollection.getByDriveSpecifier
            Dim wanted As String = If(driveSpecifier, "").Trim().TrimEnd("\"c, "/"c).TrimEnd(":"c) & ":"
            Return Present.Find(Function(d) String.Equals(d.driveSpecifier, wanted, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

End Namespace

Namespace Global.AxWMPLib

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
    Public Delegate Sub _WMPOCXEvents_ClickEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_ClickEvent)
    Public Delegate Sub _WMPOCXEvents_MouseDownEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseDownEvent)
    Public Delegate Sub _WMPOCXEvents_MouseMoveEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseMoveEvent)
    Public Delegate Sub _WMPOCXEvents_MouseUpEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_MouseUpEvent)
    Public Delegate Sub _WMPOCXEvents_ModeChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_ModeChangeEvent)
    Public Delegate Sub _WMPOCXEvents_CdromMediaChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromMediaChangeEvent)
    Public Delegate Sub _WMPOCXEvents_CdromBurnErrorEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnErrorEvent)
    Public Delegate Sub _WMPOCXEvents_CdromBurnStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_CdromBurnStateChangeEvent)

    ' The event arguments are filled by the player when it raises the event.
    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer
    End Class

    Public Class _WMPOCXEvents_ModeChangeEvent
        Public ModeName As String
        Public NewValue As Boolean
    End Class

    Public Class _WMPOCXEvents_CdromMediaChangeEvent
        Public cdromNum As Integer
    End Class

    Public Class _WMPOCXEvents_CdromBurnErrorEvent
        Public pCdromBurn As WMPLib.IWMPCdromBurn
        Public hrError As Integer
    End Class

    Public Class _WMPOCXEvents_CdromBurnStateChangeEvent
        Public pCdromBurn As WMPLib.IWMPCdromBurn
        Public wmpbs As WMPLib.WMPBurnState
    End Class

    ' The button (1 left, 2 right, 4 middle), the keys held (1 Shift, 2 Ctrl, 4 Alt) and the point
    ' in the control's coordinates.
    Public MustInherit Class WMPOCXMouseEvent
        Public nButton As Short
        Public nShiftState As Short
        Public fX As Integer
        Public fY As Integer

        Friend Shared Function From(Of T As {WMPOCXMouseEvent, New})(ByVal e As MouseEventArgs) As T
            Dim args As New T With {.fX = e.X, .fY = e.Y}
            If (e.Button And MouseButtons.Left) <> 0 Then args.nButton = args.nButton Or 1S
            If (e.Button And MouseButtons.Right) <> 0 Then args.nButton = args.nButton Or 2S
            If (e.Button And MouseButtons.Middle) <> 0 Then args.nButton = args.nButton Or 4S
            If (Control.ModifierKeys And Keys.Shift) <> 0 Then args.nShiftState = args.nShiftState Or 1S
            If (Control.ModifierKeys And Keys.Control) <> 0 Then args.nShiftState = args.nShiftState Or 2S
            If (Control.ModifierKeys And Keys.Alt) <> 0 Then args.nShiftState = args.nShiftState Or 4S
            Return args
        End Function
    End Class

    Public Class _WMPOCXEvents_ClickEvent
        Inherits WMPOCXMouseEvent
    End Class

    Public Class _WMPOCXEvents_MouseDownEvent
        Inherits WMPOCXMouseEvent
    End Class

    Public Class _WMPOCXEvents_MouseMoveEvent
        Inherits WMPOCXMouseEvent
    End Class

    Public Class _WMPOCXEvents_MouseUpEvent
        Inherits WMPOCXMouseEvent
    End Class

    ''' <summary>
    ''' The player as a plain control: it shows the open item's name and the play state, and turns its
    ''' own mouse events into the player's.
    ''' </summary>
    Public Class AxWindowsMediaPlayer
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly playerSettings As New WMPLib.WMPSettings()
        Private ReadOnly transport As WMPLib.WMPControls
        Private ReadOnly drives As New WMPLib.WMPCdromCollection()
        ' While media plays: shows the position and ends the item at its duration.
        Private WithEvents playing As New Timer With {.Interval = 250}

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler
        Public Event ClickEvent As _WMPOCXEvents_ClickEventHandler
        Public Event MouseDownEvent As _WMPOCXEvents_MouseDownEventHandler
        Public Event MouseMoveEvent As _WMPOCXEvents_MouseMoveEventHandler
        Public Event MouseUpEvent As _WMPOCXEvents_MouseUpEventHandler
        Public Event ModeChange As _WMPOCXEvents_ModeChangeEventHandler
        Public Event CdromMediaChange As _WMPOCXEvents_CdromMediaChangeEventHandler
        Public Event CdromBurnError As _WMPOCXEvents_CdromBurnErrorEventHandler
        Public Event CdromBurnStateChange As _WMPOCXEvents_CdromBurnStateChangeEventHandler

        Public Sub New()
            transport = New WMPLib.WMPControls(playerSettings)
            AddHandler transport.StateChanged, Sub(s)
                                                   Invalidate()
                                                   playing.Enabled = (s = WMPLib.WMPPlayState.wmppsPlaying OrElse s = WMPLib.WMPPlayState.wmppsScanForward OrElse s = WMPLib.WMPPlayState.wmppsScanReverse)
                                                   RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent With {.newState = CInt(s)})
                                               End Sub
            AddHandler playerSettings.ModeChanged, Sub(n, v) RaiseEvent ModeChange(Me, New _WMPOCXEvents_ModeChangeEvent With {.ModeName = n, .NewValue = v})
            For Each drive As WMPLib.WMPCdrom In drives.Drives
                AddHandler drive.MediaChanged, Sub(n) RaiseEvent CdromMediaChange(Me, New _WMPOCXEvents_CdromMediaChangeEvent With {.cdromNum = n})
                AddHandler drive.BurnStateChanged, Sub(d, s) RaiseEvent CdromBurnStateChange(Me, New _WMPOCXEvents_CdromBurnStateChangeEvent With {.pCdromBurn = d, .wmpbs = s})
                AddHandler drive.BurnError, Sub(d, hr) RaiseEvent CdromBurnError(Me, New _WMPOCXEvents_CdromBurnErrorEvent With {.pCdromBurn = d, .hrError = hr})
            Next
            BackColor = Color.Black
            ForeColor = Color.White
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Private Sub playing_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles playing.Tick
            Invalidate()
            transport.CheckEnd()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then playing.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The designer's saved state: kept, and may be Nothing.
        Public Property OcxState As System.Windows.Forms.AxHost.State
        ''' <summary>
        ''' Kept only; this stub never shows a context menu, unlike the real control's right-click
        ''' menu.
        ''' </summary>
        Public Property enableContextMenu As Boolean = True
        ''' <summary>
        ''' Kept only; setting it never enlarges the control, while the real player shows its video
        ''' full screen.
        ''' </summary>
        Public Property fullScreen As Boolean
        ' "full", "mini", "none" or "invisible"; "invisible" draws nothing.
        Public Property uiMode As String = "full"

        ' Opening a source makes it the current media, alone in a playlist; "" closes it.
        Public Property URL As String
            Get
                Return If(transport.currentItem Is Nothing, "", transport.currentItem.sourceURL)
            End Get
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) Then
                    transport.Close()
                    Return
                End If
                Dim media As New WMPLib.WMPMedia(value)
                Dim list As New WMPLib.WMPPlaylist(media.name)
                list.appendItem(media)
                transport.Playlist = list
            End Set
        End Property
        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return transport
            End Get
        End Property
        Public ReadOnly Property settings As WMPLib.IWMPSettings
            Get
                Return playerSettings
            End Get
        End Property
        Public ReadOnly Property cdromCollection As WMPLib.IWMPCdromCollection
            Get
                Return drives
            End Get
        End Property
        Public ReadOnly Property playlistCollection As WMPLib.IWMPPlaylistCollection
            Get
                Return WMPLib.WMPPlaylistCollection.ForUser
            End Get
        End Property
        Public Property currentMedia As WMPLib.IWMPMedia
            Get
                Return transport.currentItem
            End Get
            Set(ByVal value As WMPLib.IWMPMedia)
                transport.currentItem = value
            End Set
        End Property
        Public Property currentPlaylist As WMPLib.IWMPPlaylist
            Get
                Return transport.Playlist
            End Get
            Set(ByVal value As WMPLib.IWMPPlaylist)
                transport.Playlist = value
            End Set
        End Property
        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return transport.PlayState
            End Get
        End Property

        Public Function newMedia(ByVal url As String) As WMPLib.IWMPMedia
            Return New WMPLib.WMPMedia(url)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If String.Equals(uiMode, "invisible", StringComparison.OrdinalIgnoreCase) Then Return
            Dim text As String = playState.ToString().Replace("wmpps", "")
            If currentMedia IsNot Nothing Then text = currentMedia.name & Environment.NewLine & text & "  " & transport.currentPositionString
            TextRenderer.DrawText(e.Graphics, text, Font, ClientRectangle, ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            RaiseEvent ClickEvent(Me, WMPOCXMouseEvent.From(Of _WMPOCXEvents_ClickEvent)(e))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            RaiseEvent MouseDownEvent(Me, WMPOCXMouseEvent.From(Of _WMPOCXEvents_MouseDownEvent)(e))
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            RaiseEvent MouseMoveEvent(Me, WMPOCXMouseEvent.From(Of _WMPOCXEvents_MouseMoveEvent)(e))
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            RaiseEvent MouseUpEvent(Me, WMPOCXMouseEvent.From(Of _WMPOCXEvents_MouseUpEvent)(e))
        End Sub
    End Class

End Namespace
