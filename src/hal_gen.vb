''' <summary>
''' Form that multiplies up to five entered quantities by fixed factors, adds them, writes the total
''' into a label on MainForm and then closes itself. A shared, lazily created default instance lets
''' other code reach one copy of the form.
''' </summary>
Friend Class hal_gen
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As hal_gen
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
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As hal_gen
		Get
			' A new default instance is built when none exists or the old one was disposed; the
			' flag makes the constructor store itself as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New hal_gen()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As hal_gen)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Text such as "2x" passes Val but fails the multiplication, which jumps to L0 and leaves
		' the form open.
		On Error GoTo L0
		Dim total As Double

		total = 0

		' Val gives 0 for blank or non-numeric text, so such fields are skipped; entering 2 here
		' adds 72.02.
		If Val(_comp_con_23.Text) > 0 Then
			total = total + _comp_con_23.Text * 36.01
		End If
		If Val(_comp_con_24.Text) > 0 Then
			total = total + _comp_con_24.Text * 25.12
		End If
		If Val(_comp_con_25.Text) > 0 Then
			total = total + _comp_con_25.Text * 37.68
		End If
		If Val(_comp_con_26.Text) > 0 Then
			total = total + _comp_con_26.Text * 16.75
		End If
		If Val(_comp_con_27.Text) > 0 Then
			total = total + _comp_con_27.Text * 36.01
		End If

		MainForm.DefInstance.lab_chem_ans_4.Text = CStr(total)

		DefInstance.Close()

L0: 

		' The normal path also falls through to L0, so the message replaces the total only when an
		' error was raised.
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_4.Text = "Error! re-enter Data"
		Else
		End If
	End Sub
End Class
