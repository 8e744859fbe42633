''' <summary>
''' Shows an about box that fills a disclaimer box from Licence.txt and opens web pages from two
''' link labels. The class keeps one shared default instance. The DefInstance getter creates that
''' instance when needed, and the constructor decides whether a new form registers itself as the
''' default. The two share the initializing flag and the stored instance.
''' </summary>
Friend Class frmabout
    Private Shared m_vb6FormDefInstance As frmabout
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' A form becomes the default only while DefInstance is building it, or, failing that, when its
    ''' type declares the assembly's entry point. Any exception from that reflection check is
    ''' swallowed, and the form is then simply not registered.
    ''' </summary>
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
    End Sub

    Public Shared Property DefInstance() As frmabout
        Get
            ' A disposed default is replaced, so callers never receive a closed form. The flag is
            ' raised around construction so that New stores the new form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmabout()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmabout)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Call launchie("https://www.company.example")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Call launchie("https://www.company.example/contact.aspx")
    End Sub

    Private Sub rchDisclaimer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rchDisclaimer.TextChanged

    End Sub

    Private Sub frmabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filename As String = Application.StartupPath + "\Licence.txt"
        If System.IO.File.Exists(filename) = True Then
            ' ReadLine strips line breaks, so the lines are joined end to end. The loop ends once
            ' Peek returns -1 at the end of the file.
            Using objReader As New System.IO.StreamReader(filename)
            Do While objReader.Peek() > 0
                rchDisclaimer.Text = rchDisclaimer.Text + objReader.ReadLine()
            Loop
            End Using
        End If
    End Sub
End Class
