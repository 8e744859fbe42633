''' <summary>
''' A form that turns up to 19 entered quantities into one weighted total. It writes the total to
''' lab_chem_ans_2 on MainForm and then closes. Only text boxes whose leading numeric value is
''' positive are counted. The first 13 weights are positive and the last 6 are negative. DefInstance
''' supplies the shared form that other code reaches.
''' </summary>
Friend Class diff_liq_2
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As diff_liq_2
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' When no instance exists or the stored one was disposed, a new form is created. While this
    ''' happens, m_InitializingDefInstance is set so that the constructor stores itself as the
    ''' default.
    ''' </summary>
    Public Shared Property DefInstance() As diff_liq_2
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New diff_liq_2()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As diff_liq_2)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    Sub New()
        MyBase.New()
        ' The form becomes the default when DefInstance is building it, or when its type declares
        ' the assembly's entry point. The empty Catch ignores any failure in that reflection
        ' check.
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
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Any runtime error jumps to L0, which skips both the result write and Close.
        On Error GoTo L0
        Dim total_liq As Double
        ' Val reads only the leading number, so empty, zero or negative entries add nothing. The
        ' multiplication converts the whole Text, so "5x" passes Val yet raises an error. For
        ' example, 100 here and 100 in _diff_lq_48 give 2.16 - 0.6 = 1.56.
        If Val(_diff_lq_35.Text) > 0 Then
            total_liq += (_diff_lq_35.Text * 0.0216)
        End If

        If Val(_diff_lq_36.Text) > 0 Then
            total_liq += _
                    (_diff_lq_36.Text * 0.0246)
        End If

        If Val(_diff_lq_37.Text) > 0 Then
            total_liq += _
                    (_diff_lq_37.Text * 0.0156)
        End If

        If Val(_diff_lq_38.Text) > 0 Then
            total_liq += _
                    (_diff_lq_38.Text * 0.0162)
        End If

        If Val(_diff_lq_39.Text) > 0 Then
            total_liq += _
                    (_diff_lq_39.Text * 0.0105)
        End If

        If Val(_diff_lq_40.Text) > 0 Then
            total_liq += _
                    (_diff_lq_40.Text * 0.0120)
        End If

        If Val(_diff_lq_41.Text) > 0 Then
            total_liq += _
                    (_diff_lq_41.Text * 0.0108)
        End If

        If Val(_diff_lq_42.Text) > 0 Then
            total_liq += _
                    (_diff_lq_42.Text * 0.0074)
        End If

        If Val(_diff_lq_43.Text) > 0 Then
            total_liq += _
                    (_diff_lq_43.Text * 0.0091)
        End If

        If Val(_diff_lq_44.Text) > 0 Then
            total_liq += _
                    (_diff_lq_44.Text * 0.0099)
        End If

        If Val(_diff_lq_45.Text) > 0 Then
            total_liq += _
                    (_diff_lq_45.Text * 0.011)
        End If

        If Val(_diff_lq_46.Text) > 0 Then
            total_liq += _
                    (_diff_lq_46.Text * 0.012)
        End If

        If Val(_diff_lq_47.Text) > 0 Then
            total_liq += _
                    (_diff_lq_47.Text * 0.0083)
        End If

        If Val(_diff_lq_48.Text) > 0 Then
            ' From this entry on, the weights are negative, so these quantities lower the total.
            total_liq += _
                    (_diff_lq_48.Text * -0.0060)
        End If

        If Val(_diff_lq_49.Text) > 0 Then
            total_liq += _
                    (_diff_lq_49.Text * -0.0085)
        End If

        If Val(_diff_lq_50.Text) > 0 Then
            total_liq += _
                    (_diff_lq_50.Text * -0.0115)
        End If

        If Val(_diff_lq_51.Text) > 0 Then
            total_liq += _
                    (_diff_lq_51.Text * -0.015)
        End If

        If Val(_diff_lq_52.Text) > 0 Then
            total_liq += _
                    (_diff_lq_52.Text * -0.03)
        End If

        If Val(_diff_lq_53.Text) > 0 Then
            total_liq += _
                    (_diff_lq_53.Text * -0.0475)
        End If
        ' The Double total is converted to text for the label.
        MainForm.DefInstance.lab_chem_ans_2.Text = total_liq


        ' This line runs only when no error occurred. Control then falls through to L0 with
        ' Err.Number equal to 0.
        diff_liq_2.DefInstance.Close()

L0:
        ' A nonzero error number replaces the label text with a message, and the form stays open.
        If Err.Number > 0 Then
            MainForm.DefInstance.lab_chem_ans_2.Text = "Error! check Data"
        End If

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        diff_liq_2.DefInstance.Close()
    End Sub


End Class
