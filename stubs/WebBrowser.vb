' Stand-in for the WinForms WebBrowser control, whose Mono version has no engine here: it loads
' nothing and raises no events. This one renders no page and reads nothing from the network. It
' keeps the requested address and the back/forward history, and raises Navigating, Navigated,
' ProgressChanged, StatusTextChanged and DocumentCompleted as a load would: the load starts at
' Navigate and completes on the message loop, so Stop can still cancel it. DocumentText is the
' text of a local file:// page read from disk ("" for any other address). The control shows the
' address it holds as plain text; Print, the print and preview dialogs, Save As and the
' document's Copy command act on the page's text (DocumentText).
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Control

        Public Event Navigating As WebBrowserNavigatingEventHandler
        Public Event Navigated As WebBrowserNavigatedEventHandler
        Public Event DocumentCompleted As WebBrowserDocumentCompletedEventHandler
        Public Event ProgressChanged As WebBrowserProgressChangedEventHandler
        Public Event StatusTextChanged As EventHandler
        Public Event EncryptionLevelChanged As EventHandler

        Private ReadOnly history As New List(Of Uri)
        Private historyIndex As Integer = -1
        Private current As Uri
        Private pending As Uri
        ' The history entry the pending load goes to, or -1 for a new entry.
        Private pendingIndex As Integer = -1
        Private WithEvents loader As New Timer With {.Interval = 1}
        Private status As String = ""
        Private pageText As String = ""

        Public Property ScriptErrorsSuppressed As Boolean
        Public Property IsWebBrowserContextMenuEnabled As Boolean = True

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = SystemColors.Window
        End Sub

        ''' <summary>The address of the page shown; setting it navigates there.</summary>
        Public Property Url As Uri
            Get
                Return current
            End Get
            Set(ByVal value As Uri)
                If value Is Nothing Then Navigate("about:blank") Else Navigate(value)
            End Set
        End Property

        Public ReadOnly Property StatusText As String
            Get
                Return status
            End Get
        End Property

        Public ReadOnly Property EncryptionLevel As WebBrowserEncryptionLevel
            Get
                Return WebBrowserEncryptionLevel.Unknown
            End Get
        End Property

        Public ReadOnly Property DocumentText As String
            Get
                Return pageText
            End Get
        End Property

        Public ReadOnly Property Document As HtmlDocument
            Get
                If current Is Nothing Then Return Nothing
                Return New HtmlDocument(Me)
            End Get
        End Property

        ''' <summary>As the real control: an address without a scheme is taken as http.</summary>
        Public Sub Navigate(ByVal urlString As String)
            If String.IsNullOrEmpty(urlString) Then urlString = "about:blank"
            Dim address As Uri = Nothing
            If Not Uri.TryCreate(urlString, UriKind.Absolute, address) Then address = New Uri("http://" & urlString)
            Navigate(address)
        End Sub

        Public Sub Navigate(ByVal url As Uri)
            StartLoad(url, -1)
        End Sub

        Public Function GoBack() As Boolean
            If historyIndex < 1 Then Return False
            StartLoad(history(historyIndex - 1), historyIndex - 1)
            Return True
        End Function

        Public Function GoForward() As Boolean
            If historyIndex < 0 OrElse historyIndex >= history.Count - 1 Then Return False
            StartLoad(history(historyIndex + 1), historyIndex + 1)
            Return True
        End Function

        ''' <summary>Cancels a load that has not completed; the page shown stays.</summary>
        Public Sub [Stop]()
            loader.Stop()
            pending = Nothing
            SetStatus("")
        End Sub

        ''' <summary>Reloads the page shown, reading a local page from disk again. (It shadows
        ''' Control.Refresh, which the framework itself calls to repaint.)</summary>
        Public Shadows Sub Refresh()
            If current Is Nothing Then Return
            pageText = ReadPage(current)
            OnProgressChanged(New WebBrowserProgressChangedEventArgs(100, 100))
            OnDocumentCompleted(New WebBrowserDocumentCompletedEventArgs(current))
            MyBase.Refresh()
        End Sub

        ''' <summary>There is no cache here, so each option reloads alike.</summary>
        Public Shadows Sub Refresh(ByVal opt As WebBrowserRefreshOption)
            Refresh()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then loader.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub StartLoad(ByVal url As Uri, ByVal index As Integer)
            Dim e As New WebBrowserNavigatingEventArgs(url, "")
            OnNavigating(e)
            If e.Cancel Then Return
            pending = url
            pendingIndex = index
            OnProgressChanged(New WebBrowserProgressChangedEventArgs(0, 100))
            SetStatus(url.ToString())
            loader.Stop()
            loader.Start()
        End Sub

        Private Sub loader_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles loader.Tick
            loader.Stop()
            If pending Is Nothing Then Return
            current = pending
            pending = Nothing
            If pendingIndex < 0 Then
                history.RemoveRange(historyIndex + 1, history.Count - historyIndex - 1)
                history.Add(current)
                historyIndex = history.Count - 1
            Else
                historyIndex = pendingIndex
            End If
            pageText = ReadPage(current)
            Invalidate()
            OnNavigated(New WebBrowserNavigatedEventArgs(current))
            OnProgressChanged(New WebBrowserProgressChangedEventArgs(100, 100))
            SetStatus("Done")
            OnDocumentCompleted(New WebBrowserDocumentCompletedEventArgs(current))
        End Sub

        Private Shared Function ReadPage(ByVal url As Uri) As String
            If url.IsFile AndAlso File.Exists(url.LocalPath) Then Return File.ReadAllText(url.LocalPath)
            Return ""
        End Function

        Private Sub SetStatus(ByVal value As String)
            status = value
            RaiseEvent StatusTextChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnNavigating(ByVal e As WebBrowserNavigatingEventArgs)
            RaiseEvent Navigating(Me, e)
        End Sub

        Protected Overridable Sub OnNavigated(ByVal e As WebBrowserNavigatedEventArgs)
            RaiseEvent Navigated(Me, e)
        End Sub

        Protected Overridable Sub OnProgressChanged(ByVal e As WebBrowserProgressChangedEventArgs)
            RaiseEvent ProgressChanged(Me, e)
        End Sub

        Protected Overridable Sub OnDocumentCompleted(ByVal e As WebBrowserDocumentCompletedEventArgs)
            RaiseEvent DocumentCompleted(Me, e)
        End Sub

        ''' <summary>The text shown: the address held.</summary>
        Private ReadOnly Property Shown As String
            Get
                Return If(current Is Nothing, "", current.ToString())
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Shown, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak)
        End Sub

        Private Function PageDocument() As PrintDocument
            Dim pd As New PrintDocument With {.DocumentName = Shown}
            AddHandler pd.PrintPage, Sub(s, e) e.Graphics.DrawString(pageText, Font, Brushes.Black, e.MarginBounds)
            Return pd
        End Function

        Public Sub Print()
            PageDocument().Print()
        End Sub

        Public Sub ShowPrintDialog()
            Using dialog As New PrintDialog With {.Document = PageDocument()}
                If dialog.ShowDialog(FindForm()) = DialogResult.OK Then dialog.Document.Print()
            End Using
        End Sub

        Public Sub ShowPrintPreviewDialog()
            Using dialog As New PrintPreviewDialog With {.Document = PageDocument()}
                dialog.ShowDialog(FindForm())
            End Using
        End Sub

        Public Sub ShowSaveAsDialog()
            Using dialog As New SaveFileDialog With {.Filter = "Text (*.txt)|*.txt|All files (*.*)|*.*", .FileName = "page.txt"}
                If dialog.ShowDialog(FindForm()) = DialogResult.OK Then File.WriteAllText(dialog.FileName, pageText)
            End Using
        End Sub

        ''' <summary>The page's document, for its editing commands.</summary>
        Public Class HtmlDocument
            Private ReadOnly browser As WebBrowser

            Friend Sub New(ByVal owner As WebBrowser)
                browser = owner
            End Sub

            ''' <summary>Copy puts the page's text on the clipboard. The page is read-only, so Cut and
            ''' Paste change nothing; other commands are not supported.</summary>
            Public Function ExecCommand(ByVal command As String, ByVal showUI As Boolean, ByVal value As Object) As Boolean
                If String.Equals(command, "Copy", StringComparison.OrdinalIgnoreCase) AndAlso browser.pageText <> "" Then
                    Clipboard.SetText(browser.pageText)
                    Return True
                End If
                Return False
            End Function
        End Class
    End Class
End Namespace
