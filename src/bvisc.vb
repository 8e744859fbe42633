''' <summary>
''' Recomputes one result whenever any of seven input text boxes changes or the calculate button is
''' clicked. It combines the inputs into an exponent, raises 10 to it twice, and shows either the
''' value or an error message in one output box. A shared default instance lets other code reach the
''' form without holding a reference.
''' </summary>
Friend Class bvisc
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As bvisc
    Private Shared m_InitializingDefInstance As Boolean
    Private bxt As Double
    Private bxxt As Double

    Public Sub New()
        MyBase.New()
        ' A form registers itself as the default only when none exists, and then only while
        ' DefInstance is building it or when this type declares the program's entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As bvisc
        Get
            ' A disposed form is replaced, so closing the default instance means a new one is
            ' built on the next access.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New bvisc()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As bvisc)
            m_vb6FormDefInstance = value
        End Set
    End Property

    Private Sub bvcal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bvcal.Click
        calc_val()

    End Sub
    Private Sub bvexit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles bvexit.Click
        bvisc.DefInstance.Close()

    End Sub
    Private Sub calc_val()

        On Error GoTo L0

        ' The text values convert to numbers implicitly, so empty or non-numeric text raises an
        ' error that jumps to L0.
        bxt = _md_2.Text * (_md_5.Text * _md_3.Text + _md_6.Text * _md_4.Text) / (_md_5.Text * _md_0.Text + _md_6.Text * _md_1.Text) * 0.001 - 2.9
        ' For example, bxt = 0 gives bxxt = 1, and the answer shown is 10 ^ 1 / 10 = 1.
        bxxt = 10 ^ bxt
        _bvans_6.Text = 10 ^ bxxt / 10
L0:
        ' This label is also reached after a successful calculation, where Err.Number is 0 and the
        ' result stays.
        If Err.Number > 0 Then _bvans_6.Text = "Error! Check Data and try again."
    End Sub

    ''' <summary>
    ''' The result is recalculated on every edit, so a partly typed value shows the error message
    ''' until it is valid.
    ''' </summary>
    Private Sub _md_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _md_6.TextChanged, _md_5.TextChanged, _md_4.TextChanged, _md_3.TextChanged, _md_2.TextChanged, _md_0.TextChanged, _md_1.TextChanged
        calc_val()
    End Sub

End Class
