' Turns seven numeric entries into three weighted totals, shows them in labels on MainForm and
' closes itself. The click handler reads each box and adds that box's share to all three totals.
' It then writes the totals out, or writes an error message to the same three labels if any
' conversion fails. Printable non-digit keys in the last box are sent to ascii_check. DefInstance
' keeps one live form.
Option Strict Off
Option Explicit On
Friend Class nitro
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' A failed conversion jumps here to L0. A successful run also reaches L0, but with
		' Err.Number zero.
		On Error GoTo L0
		
		Dim CT_cost_AAS, CT_cost_NMR, CT_cost_EA As Double
		CT_cost_AAS = 0
		CT_cost_NMR = 0
		CT_cost_EA = 0
		
		' Val gives 0 for blank text, so empty or non-positive boxes add nothing. Text like "2x"
		' passes Val but makes CDbl fail, which leads to the error branch.
		If Val(_nit_0.Text) > 0 Then
			' Each box adds its value times its own three weights. For example, 10 here adds 0.31,
			' 0.95 and 0.28.
			CT_cost_AAS = CDbl(_nit_0.Text) * 0.031 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_0.Text) * 0.095 + CT_cost_NMR
			CT_cost_EA = CDbl(_nit_0.Text) * 0.028 + CT_cost_EA
		End If
		If Val(_nit_1.Text) > 0 Then
			CT_cost_AAS = CDbl(_nit_1.Text) * 0.031 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_1.Text) * -0.135 + CT_cost_NMR
			CT_cost_EA = CDbl(_nit_1.Text) * 0.037 + CT_cost_EA
		End If
		If Val(_nit_2.Text) > 0 Then
			CT_cost_AAS = CDbl(_nit_2.Text) * 0.024 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_2.Text) * 0.09 + CT_cost_NMR
			CT_cost_EA = CDbl(_nit_2.Text) * 0.027 + CT_cost_EA
		End If
		If Val(_nit_3.Text) > 0 Then
			CT_cost_AAS = CDbl(_nit_3.Text) * 0.014 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_3.Text) * 0.17 + CT_cost_NMR
			CT_cost_EA = CDbl(_nit_3.Text) * 0.042 + CT_cost_EA
		End If
		If Val(_nit_4.Text) > 0 Then
			CT_cost_AAS = CDbl(_nit_4.Text) * 0.007 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_4.Text) * 0.013 + CT_cost_NMR
			CT_cost_EA = CDbl(_nit_4.Text) * 0.032 + CT_cost_EA
		End If
		If Val(_nit_5.Text) > 0 Then
			CT_cost_AAS = CDbl(_nit_5.Text) * 0.06 + CT_cost_AAS
			CT_cost_NMR = CDbl(_nit_5.Text) * 0.36 + CT_cost_NMR
            CT_cost_EA = CDbl(_nit_5.Text) * 0.08 + CT_cost_EA
        End If
        If Val(_nit_6.Text) > 0 Then
            CT_cost_AAS = CDbl(_nit_6.Text) * 0.055 + CT_cost_AAS
            CT_cost_NMR = CDbl(_nit_6.Text) * 0.42 + CT_cost_NMR
            CT_cost_EA = CDbl(_nit_6.Text) * 0.078 + CT_cost_EA
        End If
		
        MainForm.DefInstance.lab_chem_ans_5.Text = CStr(CT_cost_AAS)
        MainForm.DefInstance.lab_chem_ans_12.Text = CStr(CT_cost_NMR)
        MainForm.DefInstance.lab_chem_ans_19.Text = CStr(CT_cost_EA)
		
		nitro.DefInstance.Close()
		
L0: 
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_5.Text = "Error!check number entered"
			MainForm.DefInstance.lab_chem_ans_12.Text = "Error!check number entered"
			MainForm.DefInstance.lab_chem_ans_19.Text = "Error!check number entered"
		Else
		End If
        
	End Sub
	
	
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		nitro.DefInstance.Close()
		
	End Sub
	
	Private Sub nit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _nit_6.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Select Case KeyAscii
			' These cases cover codes 32 to 126 except the digits 48 to 57, so digits and control
			' keys skip ascii_check.
			Case 47, 46, 32 To 45, 58 To 126
				Call ascii_check()
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Public Shared Property DefInstance() As nitro
		Get
			' A disposed form is replaced with a new one, so the form can be opened again after it
			' is closed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New nitro
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal value As nitro)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Private Shared m_vb6FormDefInstance As nitro
	Private Shared m_InitializingDefInstance As Boolean
End Class
