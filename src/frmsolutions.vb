''' <summary>
''' Keeps one shared default instance of the form, VB6-style, and closes the form when its button is
''' clicked. DefInstance builds a new form whenever the stored one is missing or disposed, and the
''' constructor decides whether a newly built form claims that shared slot.
''' </summary>
Public Class frmsolutions
    Private Shared m_vb6FormDefInstance As frmsolutions
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As frmsolutions
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag tells the constructor that it is running on behalf of DefInstance, so
                ' it stores itself as the default.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmsolutions()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmsolutions)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' A form built directly becomes the default only when its class declares the
                    ' assembly's entry point. If EntryPoint is Nothing, the resulting exception is
                    ' swallowed.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
    End Sub

    Private Sub btn_sol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sol.Click
        ' Closing disposes the form, so the next DefInstance read creates a fresh one.
        Me.Close()

    End Sub

    Private Sub frmsolutions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub lab_ans_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_ans_7.Click

    End Sub

    Private Sub lab_ans_prs_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_ans_prs_13.Click

    End Sub

    Private Sub lab_ans_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_ans_1.Click

    End Sub

    Private Sub lab_ans_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lab_ans_4.Click

    End Sub
End Class
