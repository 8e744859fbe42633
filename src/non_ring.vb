' Sums three weighted totals from eleven numeric text boxes on this form, where each box adds its
' value times three fixed coefficients, and writes the totals into three labels on MainForm's
' shared instance. The click handler reads each box twice: first with Val to decide whether to
' include it, then with CDbl for the value itself. Any conversion failure jumps to a single error
' label. On success the form closes itself; on failure it stays open and the three labels show an
' error message instead. DefInstance supplies one lazily created instance of the form.
Option Strict Off
Option Explicit On
Partial Friend Class non_ring
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As non_ring
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As non_ring
        Get
            ' A new instance is built on first access and again whenever the stored one has been
            ' disposed, for example after Close, so a closed form is replaced rather than
            ' returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New non_ring()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the Get result, which is the stored instance.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As non_ring)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Any runtime error jumps straight to L0, skipping whatever sums, label updates and the
        ' Close call remain.
        On Error GoTo L0

        'H=alpha C=beta ch3=gamma' 
        Dim total_gam, total_bet, total_alph As Double
        ' Totals restart at zero on each click, so results never carry over between clicks.
        total_gam = 0
        total_bet = 0
        total_alph = 0

        'saturated alkanes
        '	4,5,6,7,8,9,10,11,
        '	12,13,14,15,16,17,18,19,
        '	20,22,29

        If Val(_n_r_0.Text) > 0 Then
            ' Val reads only the leading number, so blank, zero or negative entries are skipped.
            ' Text such as "3x" passes Val but fails CDbl and lands in the error path. For
            ' example, an entry of 2 here adds 0.04, 0.454 and 0.11 to the three totals.
            total_gam = CDbl(_n_r_0.Text) * 0.02 + total_gam
            total_bet = CDbl(_n_r_0.Text) * 0.227 + total_bet
            total_alph = CDbl(_n_r_0.Text) * 0.055 + total_alph
        End If

        If Val(_n_r_1.Text) > 0 Then
            total_gam = CDbl(_n_r_1.Text) * 0.02 + total_gam
            total_bet = CDbl(_n_r_1.Text) * 0.227 + total_bet
            total_alph = CDbl(_n_r_1.Text) * 0.055 + total_alph
        End If

        If Val(_n_r_2.Text) > 0 Then
            total_gam = CDbl(_n_r_2.Text) * 0.012 + total_gam
            total_bet = CDbl(_n_r_2.Text) * 0.21 + total_bet
            total_alph = CDbl(_n_r_2.Text) * 0.051 + total_alph
        End If

        If Val(_n_r_3.Text) > 0 Then
            ' A zero coefficient leaves that total unchanged, so this box only feeds the second
            ' and third totals.
            total_gam = CDbl(_n_r_3.Text) * 0 + total_gam
            total_bet = CDbl(_n_r_3.Text) * 0.21 + total_bet
            total_alph = CDbl(_n_r_3.Text) * 0.041 + total_alph
        End If

        If Val(_n_r_4.Text) > 0 Then
            total_gam = CDbl(_n_r_4.Text) * 0.018 + total_gam
            total_bet = CDbl(_n_r_4.Text) * 0.198 + total_bet
            total_alph = CDbl(_n_r_4.Text) * 0.045 + total_alph
        End If

        If Val(_n_r_5.Text) > 0 Then
            total_gam = CDbl(_n_r_5.Text) * 0.018 + total_gam
            total_bet = CDbl(_n_r_5.Text) * 0.198 + total_bet
            total_alph = CDbl(_n_r_5.Text) * 0.045 + total_alph
        End If

        'these two groups are one alph and two gam
        If Val(_n_r_6.Text) > 0 Then
            total_gam = CDbl(_n_r_6.Text) * 0 + total_gam
            total_bet = CDbl(_n_r_6.Text) * 0.198 + total_bet
            total_alph = CDbl(_n_r_6.Text) * 0.036 + total_alph
        End If

        If Val(_n_r_7.Text) > 0 Then
            total_gam = CDbl(_n_r_7.Text) * 0 + total_gam
            total_bet = CDbl(_n_r_7.Text) * 0.198 + total_bet
            total_alph = CDbl(_n_r_7.Text) * 0.036 + total_alph
        End If

        If Val(_n_r_8.Text) > 0 Then
            total_gam = CDbl(_n_r_8.Text) * 0.005 + total_gam
            total_bet = CDbl(_n_r_8.Text) * 0.153 + total_bet
            total_alph = CDbl(_n_r_8.Text) * 0.036 + total_alph
        End If

        If Val(_n_r_9.Text) > 0 Then
            total_gam = CDbl(_n_r_9.Text) * 0 + total_gam
            total_bet = CDbl(_n_r_9.Text) * 0 + total_bet
            total_alph = CDbl(_n_r_9.Text) * 0 + total_alph
        End If

        If Val(_n_r_10.Text) > 0 Then
            total_gam = CDbl(_n_r_10.Text) * 0.005 + total_gam
            total_bet = CDbl(_n_r_10.Text) * 0.153 + total_bet
            total_alph = CDbl(_n_r_10.Text) * 0.036 + total_alph
        End If

        'change the main screen to show the new answers
        MainForm.DefInstance.lab_chem_ans_1.Text = total_gam
        ' With Option Strict Off, each Double converts implicitly to its string form when assigned
        ' to Text.
        MainForm.DefInstance.lab_chem_ans_8.Text = total_bet
        MainForm.DefInstance.lab_chem_ans_15.Text = total_alph 'alph

        ' Close is reached only when every earlier step succeeded; execution then falls through
        ' into L0, where Err.Number is zero, so the answers stay.
        DefInstance.Close()

L0:
        ' After an error the form is not closed, so the user can correct the entry and click
        ' again.
        If Err.Number > 0 Then
            MainForm.DefInstance.lab_chem_ans_1.Text = "Error!incorrect number entered"
            MainForm.DefInstance.lab_chem_ans_8.Text = "Error!incorrect number entered"
            MainForm.DefInstance.lab_chem_ans_15.Text = "Error!incorrect number entered"
        End If

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DefInstance.Close()
    End Sub

    Private Sub non_ring_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Activated
    End Sub
End Class
