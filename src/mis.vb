' Weights two text-box amounts into two totals, always shows a zero third result on three
' main-form labels, and replaces all three with an error text if a conversion fails.
Partial Friend Class mis
	Inherits System.Windows.Forms.Form
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		On Error GoTo L0
		
		Dim bur As Double
		Dim bsac As Double
		Dim bsi As Double
		bur = 0
		bsac = 0
		bsi = 0
		' Val gives 0 for blank or non-numeric text, so that box is skipped, while CDbl on text
		' like "5a" fails and jumps to L0; e.g. 10 gives bsi 0.3, bsac 5.4.
		If Val(_m_m_0.Text) > 0 Then
			bsi = CDbl(_m_m_0.Text) * 0.03 + bsi
			bsac = CDbl(_m_m_0.Text) * 0.54 + bsac
			bur = 0
		End If
		If Val(_m_m_1.Text) > 0 Then
			bsi = CDbl(_m_m_1.Text) * 0.03 + bsi
			bsac = CDbl(_m_m_1.Text) * 0 + bsac
			bur = 0
		End If
		MainForm.DefInstance.lab_chem_ans_7.Text = CStr(bsi)
		MainForm.DefInstance.lab_chem_ans_14.Text = CStr(bsac)
		MainForm.DefInstance.lab_chem_ans_21.Text = CStr(bur)
		
' Success also falls through here, but Err.Number is then 0, so the results stay.
L0: 
		If (Err.Number > 0) Then
			MainForm.DefInstance.lab_chem_ans_7.Text = "Error! check data."
			MainForm.DefInstance.lab_chem_ans_14.Text = "Error! check data."
			MainForm.DefInstance.lab_chem_ans_21.Text = "Error! check data."
		End If
		
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		mis.DefInstance.Close()
	End Sub
	
	Private Sub m_m_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _m_m_1.KeyPress
		Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
		Select Case KeyAscii
			' Space, punctuation and letters go to ascii_check, while digits and control keys
			' bypass it.
			Case 47, 46, 32 To 45, 58 To 126
				ascii_check()
		End Select
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
