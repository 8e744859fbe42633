#Region "Namespace Imports"

Imports System.Runtime.InteropServices.Marshal
Imports System.Security
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Media
Imports WMPLib
Imports System.Drawing.Printing
Imports System.Xml.Serialization
Imports Microsoft.Win32
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Eve"
#End Region

    Private Shared m_vb6FormDefInstance As MainForm
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
        ' A click on the position and volume bars reaches the hosted ProgressBars, not their items.
        AddHandler ToolStripPB1.ProgressBar.MouseDown, AddressOf ToolStripPB1_MouseDown
        AddHandler ToolStripPBvolume.ProgressBar.MouseDown, AddressOf ToolStripPBvolume_MouseDown
    End Sub

    Public Shared Property DefInstance() As MainForm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MainForm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MainForm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Start-up: the program's names and registry key, the saved options, the unregistered nag
    ''' (splash), then the window's own set-up.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        program_name = "ChemMaths"
        reg_version = "11.0"
        program_val = "0"
        reg_key = "SOFTWARE\Contoso Tools\" & program_name
        installpath = Application.StartupPath
        readsettings()
        If Not bol_register Then frmsplash.DefInstance.ShowDialog()
        setup_windows()
        createcontectmnu()
        changecolorback()
        changefontsize()
        setlayout(iorientmain)
        ' Under Mono the legacy scaling leaves the anchored container the anchor distances of the
        ' unscaled window, so it is laid out 0 high and its window unmapped. Two real size changes
        ' map it again and make the anchors measure the client area below the menu.
        SplitContainermain.Height = 1
        SplitContainermain.Size = New Size(ClientSize.Width, ClientSize.Height - SplitContainermain.Top)
    End Sub

    ''' <summary>
    ''' Reads back the options frmsettings saves under reg_key, creating the key on first run.
    ''' </summary>
    Private Sub readsettings()
        Dim rkey As Microsoft.Win32.RegistryKey = Nothing
        arrextensions = "mp31|wma1|wav1|mid1|avi1|wmv1|mpg1|mpeg1|asf1|m3u1|cda1|aif1|au1|snd1".Split("|"c)
        arrprocolsweb = "http1|https1|mms1|rtsp1|ftp1".Split("|"c)
        strunit_set = "0.0000"
        Try
            rkey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(reg_key)
            regdlist = CStr(rkey.GetValue("deflist", ""))
            Dim ptypes As String = CStr(rkey.GetValue("ptypes", ""))
            If ptypes <> "" Then arrextensions = ptypes.Split("|"c)
            iplaynow = CInt(rkey.GetValue("iplaynow", 0))
            ihidemenu = CInt(rkey.GetValue("autohidemenu", 0))
            imouseclick = CInt(rkey.GetValue("mouseclick", 0))
            imousedclick = CInt(rkey.GetValue("mousedclick", 1))
            iautoadd = CInt(rkey.GetValue("autoadd", 0))
            ialsontop = CInt(rkey.GetValue("alsontop", 0))
            iautostart = CInt(rkey.GetValue("autostart", 1))
            isurscript = CInt(rkey.GetValue("surscript", isurscript))
            ichkdrag = CInt(rkey.GetValue("chkdrag", 0))
            ichksearch = CInt(rkey.GetValue("chksearch", 0))
            ichkshortcut = CInt(rkey.GetValue("chkshortcut", 0))
            irecentvisits = CInt(rkey.GetValue("rvisits", 10))
            icache = CInt(rkey.GetValue("chkcache", 0))
            strhome = CStr(rkey.GetValue("homepage", strhome))
            strunit_set = CStr(rkey.GetValue("unitstr", strunit_set))
            iorientmain = CInt(rkey.GetValue("oreitmain", iorientmain))
            iwebdbclk = CInt(rkey.GetValue("iwebdbclk", iwebdbclk))
        Catch ex As Exception
            programissue(ex.Message, "readsettings")
        Finally
            If rkey IsNot Nothing Then rkey.Close()
        End Try
        strindex = CStr(strunit_set.Replace("E+00", "").Length - 3)
        TopMost = (ialsontop = 1)
    End Sub

    ''' <summary>
    ''' The side tree: the chosen node goes to the set-up of the tree that the current tab built.
    ''' </summary>
    Private Sub treeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeView1.AfterSelect
        Dim node As TreeNode = e.Node
        Dim iparent As Integer = If(node.Parent Is Nothing, -1, node.Parent.Index)
        tree_node_selected = node.Text
        Select Case mnuselect_previous.ToUpper
            Case "&MAIN FUNCTIONS"
                If iparent >= 0 Then setup_units_options(node.Text, iparent, node.Index)
            Case "&EQUATION SOLVERS"
                If iparent >= 0 Then
                    chk_user()
                    i_parent_node = iparent
                    setup_equations(node.Text, iparent, node.Index, treeView1)
                End If
            Case "&MEDIA", "&WEB"
                setup_media_options(node.Text, sender, e)
            Case "C&ALCULATOR"
                setup_calculator_options(node.Text, sender, e)
            Case "&PROSIM"
                setup_prosim_options(node.Text, sender, e)
            Case "CHEMICAL &DESIGNER"
                setup_chemdes_options(node.Text, sender, e)
            Case "&GRAPHS"
                setup_graphs_options(node.Text, sender, e)
            Case "EXTPROGRAMS"
                Cextprograms(node.Text, If(node.Parent Is Nothing, "", node.Parent.Text), node.Index)
            Case "EXTUNITSET"
                Cunitsprograms(node.Text, If(node.Parent Is Nothing, "", node.Parent.Text), node.Index)
        End Select
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
