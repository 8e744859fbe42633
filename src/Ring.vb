''' <summary>
''' Dialog that weights each positive value in six entry boxes by three fixed factors, adds the
''' results into three totals, writes those totals to labels on MainForm and then closes. Other code
''' reaches the form through the shared default instance that DefInstance keeps.
''' </summary>
Friend Class ring
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		' Only the first form built becomes the default instance. That is either one created by
		' the DefInstance getter, or the first one built when this type declares the program's
		' entry point; a failed reflection check is ignored.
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
#End Region

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As ring
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As ring
		Get
			' A closed form is disposed, so a new one is built here, and the flag makes the
			' constructor store it as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ring()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As ring)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' CDbl raises an error on text that Val only partly parses, such as 5x, so error_pro(99)
		' runs and no MainForm label changes.
		On Error GoTo Error_Renamed
		
		Dim h_mg, j_mg, l_mg As Double
		
		h_mg = 0
		j_mg = 0
		l_mg = 0
		
		' Val returns 0 for empty text, so empty boxes are skipped; 100 in this box alone gives
		' 1.3, 18.4 and 4.45.
		If Val(_r_r_0.Text) > 0 Then
			h_mg = (CDbl(_r_r_0.Text)) * 0.013 + h_mg
			j_mg = (CDbl(_r_r_0.Text)) * 0.184 + j_mg
			l_mg = (CDbl(_r_r_0.Text)) * 0.0445 + l_mg
		End If
		If Val(_r_r_1.Text) > 0 Then
			h_mg = (CDbl(_r_r_1.Text)) * 0.012 + h_mg
			j_mg = (CDbl(_r_r_1.Text)) * 0.192 + j_mg
			l_mg = (CDbl(_r_r_1.Text)) * 0.046 + l_mg
		End If
		If Val(_r_r_2.Text) > 0 Then
			h_mg = (CDbl(_r_r_2.Text)) * 0.007 + h_mg
			j_mg = (CDbl(_r_r_2.Text)) * 0.154 + j_mg
			l_mg = (CDbl(_r_r_2.Text)) * 0.031 + l_mg
		End If
		If Val(_r_r_3.Text) > 0 Then
			h_mg = (CDbl(_r_r_3.Text)) * 0.011 + h_mg
			j_mg = (CDbl(_r_r_3.Text)) * 0.154 + j_mg
			l_mg = (CDbl(_r_r_3.Text)) * 0.037 + l_mg
		End If
		If Val(_r_r_4.Text) > 0 Then
			h_mg = (CDbl(_r_r_4.Text)) * 0.011 + h_mg
			j_mg = (CDbl(_r_r_4.Text)) * 0.154 + j_mg
			l_mg = (CDbl(_r_r_4.Text)) * 0.036 + l_mg
		End If
		If Val(_r_r_5.Text) > 0 Then
			h_mg = (CDbl(_r_r_5.Text)) * 0.011 + h_mg
			j_mg = (CDbl(_r_r_5.Text)) * 0.154 + j_mg
			l_mg = (CDbl(_r_r_5.Text)) * 0.036 + l_mg
		End If
		MainForm.DefInstance.lab_chem_ans_2.Text = CStr(h_mg)
		MainForm.DefInstance.lab_chem_ans_9.Text = CStr(j_mg)
		MainForm.DefInstance.lab_chem_ans_16.Text = CStr(l_mg)
		DefInstance.Close()
		Exit Sub
Error_Renamed: 
		Call error_pro(99)
	End Sub
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		DefInstance.Close()
	End Sub
	
	
	Private Sub r_r_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _r_r_5.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			' Digits 48 to 57 and control characters below 32 skip ascii_check.
			Case 47, 46, 32 To 45, 58 To 126
				Call ascii_check()
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

End Class
