' Sums ten text-box entries, each multiplied by its own fixed factor, and writes the total to a
' result label on MainForm before closing this form. A shared default instance lets other code
' reach the form without holding a reference. Any conversion error replaces the result text with
' an error message.
Option Strict Off
Option Explicit On

Partial Friend Class oxy_gen
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As oxy_gen
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As oxy_gen
		Get
			' A new form is built whenever none exists or the stored one was disposed, so
			' reopening after Close works.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag tells the constructor that it is running on behalf of DefInstance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New oxy_gen()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As oxy_gen)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region

	Public Sub New()
		MyBase.New()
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

		On Error GoTo L0
		Dim comp_weight As Double

		comp_weight = 0
		' Val skips blank, zero or negative entries. The multiplication converts Text implicitly:
		' "2" adds 70.34, while "2x" passes Val but fails conversion and jumps to L0.
		If Val(_comp_con_13.Text) > 0 Then comp_weight = comp_weight + _comp_con_13.Text * 35.17
		If Val(_comp_con_14.Text) > 0 Then comp_weight = comp_weight + _comp_con_14.Text * 53
		If Val(_comp_con_15.Text) > 0 Then comp_weight = comp_weight + _comp_con_15.Text * 53
		If Val(_comp_con_16.Text) > 0 Then comp_weight = comp_weight + _comp_con_16.Text * 79.97
		If Val(_comp_con_17.Text) > 0 Then comp_weight = comp_weight + _comp_con_17.Text * 60.71
		If Val(_comp_con_18.Text) > 0 Then comp_weight = comp_weight + _comp_con_18.Text * 73.27
		If Val(_comp_con_19.Text) > 0 Then comp_weight = comp_weight + _comp_con_19.Text * 76.2
		If Val(_comp_con_20.Text) > 0 Then comp_weight = comp_weight + _comp_con_20.Text * 111.37
		If Val(_comp_con_21.Text) > 0 Then comp_weight = comp_weight + _comp_con_21.Text * 44.8
		If Val(_comp_con_22.Text) > 0 Then comp_weight = comp_weight + _comp_con_22.Text * 119.32

		MainForm.DefInstance.lab_chem_ans_3.Text = comp_weight
		DefInstance.Close()
L0:
		' Reached by the error jump or by normal fall-through, when Err.Number is 0.
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_3.Text = "Error!incorrect number entered"
			Exit Sub
		Else
			Exit Sub
		End If
	End Sub

End Class
