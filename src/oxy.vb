' Collects amounts for ten groups of oxygen compounds and turns them into three totals for the
' main form. Each of the ten text boxes is multiplied by its own three coefficients and the
' products are summed into oxygen, hydrogen and electron totals. The totals are written to three
' labels on MainForm's default instance, and then this form closes. A single shared default
' instance is created on demand through DefInstance.
Partial Friend Class oxy
	Inherits System.Windows.Forms.Form

    Public Sub New()
		MyBase.New()
        ' The first instance becomes the default when DefInstance is building it or when this form
        ' declares the program's entry point. The Catch ignores failures of that lookup, such as
        ' an assembly with no entry point.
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

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As oxy
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As oxy
		Get
            ' A disposed form is replaced, so a later access after the form has closed gets a
            ' fresh instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag makes the constructor store itself as the default during this one
                ' construction.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New oxy()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
		Set(ByVal Value As oxy)
            m_vb6FormDefInstance = Value
        End Set
	End Property
#End Region 

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        On Error GoTo L0
		Dim oxygen As Double = 0
		Dim tot_H As Double = 0
		Dim tot_e As Double = 0
		' Val returns 0 for blank or non-numeric text, so that group is skipped. CDbl raises on
		' bad text, which jumps to L0. For example, "2" adds 0.164 to oxygen, 0.12 to tot_H and
		' 0.036 to tot_e.
		If Val(_o_o_0.Text) > 0 Then ' alcohols
			oxygen = (CDbl(_o_o_0.Text) * 0.082) + oxygen
			tot_H = (CDbl(_o_o_0.Text) * 0.06) + tot_H
			tot_e = (CDbl(_o_o_0.Text) * 0.018) + tot_e
		End If 
		If Val(_o_o_1.Text) > 0 Then ' phenols
			oxygen = (CDbl(_o_o_1.Text) * 0.031) + oxygen
			' This group's coefficient is negative, so a positive amount lowers the hydrogen
			' total.
			tot_H = (CDbl(_o_o_1.Text) * - 0.02) + tot_H
			tot_e = (CDbl(_o_o_1.Text) * 0.03) + tot_e
		End If 
		If Val(_o_o_2.Text) > 0 Then
			oxygen = (CDbl(_o_o_2.Text) * 0.021) + oxygen
			tot_H = (CDbl(_o_o_2.Text) * 0.16) + tot_H
			tot_e = (CDbl(_o_o_2.Text) * 0.02) + tot_e
		End If 
		If Val(_o_o_3.Text) > 0 Then
			oxygen = (CDbl(_o_o_3.Text) * 0.014) + oxygen
			tot_H = (CDbl(_o_o_3.Text) * 0.12) + tot_H
			tot_e = (CDbl(_o_o_3.Text) * 0.08) + tot_e
		End If 
		If Val(_o_o_4.Text) > 0 Then
			oxygen = (CDbl(_o_o_4.Text) * 0.04) + oxygen
			tot_H = (CDbl(_o_o_4.Text) * 0.29) + tot_H
			tot_e = (CDbl(_o_o_4.Text) * 0.06) + tot_e
		End If 
		If Val(_o_o_5.Text) > 0 Then
			oxygen = (CDbl(_o_o_5.Text) * 0.033) + oxygen
			tot_H = (CDbl(_o_o_5.Text) * 0.2) + tot_H
			tot_e = (CDbl(_o_o_5.Text) * 0.05) + tot_e
		End If 
		If Val(_o_o_6.Text) > 0 Then ' Aldehydes
			oxygen = (CDbl(_o_o_6.Text) * 0.048) + oxygen
			tot_H = (CDbl(_o_o_6.Text) * 0.33) + tot_H
			tot_e = (CDbl(_o_o_6.Text) * 0.073) + tot_e
		End If 
		If Val(_o_o_7.Text) > 0 Then ' acids
			oxygen = (CDbl(_o_o_7.Text) * 0.085) + oxygen
			tot_H = (CDbl(_o_o_7.Text) * 0.4) + tot_H
			tot_e = (CDbl(_o_o_7.Text) * 0.08) + tot_e
		End If 
		If Val(_o_o_8.Text) > 0 Then ' esters
			oxygen = (CDbl(_o_o_8.Text) * 0.047) + oxygen
			tot_H = (CDbl(_o_o_8.Text) * 0.47) + tot_H
			tot_e = (CDbl(_o_o_8.Text) * 0.08) + tot_e
		End If 
		If Val(_o_o_9.Text) > 0 Then ' all other O's
			oxygen = (CDbl(_o_o_9.Text) * 0.02) + oxygen
			tot_H = (CDbl(_o_o_9.Text) * 0.12) + tot_H
			tot_e = (CDbl(_o_o_9.Text) * 0.011) + tot_e
		End If 
		MainForm.DefInstance.lab_chem_ans_4.Text = CStr(oxygen)
        MainForm.DefInstance.lab_chem_ans_11.Text = CStr(tot_H)
        MainForm.DefInstance.lab_chem_ans_18.Text = CStr(tot_e)
		' After a successful close, execution falls through to L0 with Err.Number at 0, so the
		' results stay.
		DefInstance.Close()
		
L0: 
		' Any error raised since On Error replaces all three results with the same message.
		If Err.Number > 0 Then 'displays error message
			MainForm.DefInstance.lab_chem_ans_4.Text = "Error!incorrect number entered"
			MainForm.DefInstance.lab_chem_ans_11.Text = "Error!incorrect number entered"
			MainForm.DefInstance.lab_chem_ans_18.Text = "Error!incorrect number entered"
		End If 
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        DefInstance.Close()
	End Sub
	
	Private Sub o_o_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _o_o_9.KeyPress
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		Select Case KeyAscii
			' Digits 48 to 57 and control characters below 32 skip the check, while every other
			' printable character is passed to ascii_check.
			Case 47, 46, 32 To 45, 58 To 126
				Call ascii_check()
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
