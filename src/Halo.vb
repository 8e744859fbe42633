' Sums four entered quantities, each weighted by three field-specific factors, into three totals
' shown on the shared MainForm, then closes this form. Any conversion failure jumps to the error
' label, which writes a message into one MainForm label and leaves this form open.
Option Strict Off
Option Explicit On
Friend Class Halo
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As Halo
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As Halo
		Get
			' A fresh form is built whenever none exists or the previous one was disposed, so
			' access after disposal yields a new instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New Halo()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		On Error GoTo L0
		
		
		Dim chem_plus As Double
		Dim chem_kg As Double
		chem_plus = 0
		chem_kg = 0
		Dim chem_tot As Double
		chem_tot = 0
		
		' Val reads only the leading number, so blank entries are skipped, yet the multiplication
		' converts the whole text; an entry like 5kg passes here and then fails, reaching L0.
		If Val(_h_h_0.Text) > 0 Then
			chem_plus = chem_plus + (_h_h_0.Text * 0.018)
			chem_kg = chem_kg + (_h_h_0.Text * 0.224)
			chem_tot = chem_tot + (_h_h_0.Text * 0.018)
		End If
		
		If Val(_h_h_1.Text) > 0 Then
			' Entering 10 here adds 0.17, 3.2 and 0.49 to the three totals.
			chem_plus = chem_plus + (_h_h_1.Text * 0.017)
			chem_kg = chem_kg + (_h_h_1.Text * 0.32)
			chem_tot = chem_tot + (_h_h_1.Text * 0.049)
		End If
		
		If Val(_h_h_2.Text) > 0 Then
			chem_plus = chem_plus + (_h_h_2.Text * 0.01)
			chem_kg = chem_kg + (_h_h_2.Text * 0.5)
			chem_tot = chem_tot + (_h_h_2.Text * 0.07)
		End If
		
		If Val(_h_h_3.Text) > 0 Then
			chem_plus = chem_plus + (_h_h_3.Text * 0.012)
			chem_kg = chem_kg + (_h_h_3.Text * 0.83)
			chem_tot = chem_tot + (_h_h_3.Text * 0.095)
		End If
		
		
		
		MainForm.DefInstance.lab_chem_ans_3.Text = chem_plus
		MainForm.DefInstance.lab_chem_ans_10.Text = chem_kg
		MainForm.DefInstance.lab_chem_ans_17.Text = chem_tot
		Halo.DefInstance.Close()
		
		Exit Sub
L0: 
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_17.Text = "Error! re-enter Data"
		Else
		End If
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Halo.DefInstance.Close()
	End Sub
End Class
