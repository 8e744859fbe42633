' Sums four text-box values, each times its own weight, into one deficiency figure and shows it on
' the main form's shared instance before closing this form. Any run-time error shows an error
' message in that label instead.
Option Strict Off
Option Explicit On
Friend Class in_a_ring
	Inherits System.Windows.Forms.Form
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As in_a_ring
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As in_a_ring
		Get
			' Builds a new instance when none exists or the last was disposed, so callers never
			' get a closed form back.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New in_a_ring()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As in_a_ring)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		On Error GoTo L0
		
		Dim deg_deficiency As Double
		deg_deficiency = 0
		
		' Boxes whose Val is zero, negative or non-numeric add nothing. For example, "2" here adds
		' 2 × 18.42 = 36.84.
		If Val(_comp_con_9.Text) > 0 Then deg_deficiency = deg_deficiency + (_comp_con_9.Text * 18.42)
		If Val(_comp_con_10.Text) > 0 Then deg_deficiency = deg_deficiency + (_comp_con_10.Text * 12.14)
		If Val(_comp_con_11.Text) > 0 Then deg_deficiency = deg_deficiency + (_comp_con_11.Text * 22.19)
		If Val(_comp_con_12.Text) > 0 Then deg_deficiency = deg_deficiency + (_comp_con_12.Text * 25.96)
		
		
		MainForm.DefInstance.lab_chem_ans_2.Text = deg_deficiency
		
		' An error skips this Close, so the form stays open for re-entry.
		in_a_ring.DefInstance.Close()
		
		Exit Sub
		
L0: 
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_2.Text = "Error! re-enter Data"
		End If
		
	End Sub
End Class
