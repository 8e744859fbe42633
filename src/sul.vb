' Reads four quantities typed on this dialog, weights each with its own three factors, and adds
' them into three totals shown on MainForm's shared instance before closing. One lazily built
' instance is reached through DefInstance. Blank or non-positive boxes add nothing.
Option Strict Off
Option Explicit On
Imports VB = System.Windows.Forms
Friend Class sul
	Inherits System.Windows.Forms.Form
	
	Private Shared m_vb6FormDefInstance As sul
	Private Shared m_InitializingDefInstance As Boolean
	
	Public Shared Property DefInstance() As sul
		Get
			' A closed form can be disposed, so a fresh one is built rather than reusing it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New sul()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As sul)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		On Error GoTo solution_error
		
		Dim chloro, poly, min_fer As Double
		chloro = 0
		poly = 0
		min_fer = 0
		
		' Val screens the box, so text such as "5x" passes here, then fails in CDbl and jumps to
		' error_pro(99). Example: 100 adds 1.5, 27 and 5.5.
		If Val(_s_s_0.Text) > 0 Then
			chloro = CDbl(_s_s_0.Text) * 0.015 + chloro
			poly = CDbl(_s_s_0.Text) * 0.27 + poly
			min_fer = CDbl(_s_s_0.Text) * 0.055 + min_fer
		End If
		
		
		If Val(_s_s_1.Text) > 0 Then
			chloro = CDbl(_s_s_1.Text) * 0.015 + chloro
			poly = CDbl(_s_s_1.Text) * 0.27 + poly
			min_fer = CDbl(_s_s_1.Text) * 0.055 + min_fer
		End If
		
		
		If Val(_s_s_2.Text) > 0 Then
			chloro = CDbl(_s_s_2.Text) * 0.008 + chloro
			poly = CDbl(_s_s_2.Text) * 0.24 + poly
			min_fer = CDbl(_s_s_2.Text) * 0.045 + min_fer
		End If
		
		
		If Val(_s_s_3.Text) > 0 Then
			chloro = CDbl(_s_s_3.Text) * 0.003 + chloro
			poly = CDbl(_s_s_3.Text) * 0.24 + poly
			min_fer = CDbl(_s_s_3.Text) * 0.047 + min_fer
		End If
		
		' Option Strict Off lets each Double total become label text.
		MainForm.DefInstance.lab_chem_ans_6.Text = chloro
		MainForm.DefInstance.lab_chem_ans_13.Text = poly
		MainForm.DefInstance.lab_chem_ans_20.Text = min_fer
		
		DefInstance.Close()
		Exit Sub
		
solution_error: 
		error_pro(99)
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		
		DefInstance.Close()
		
	End Sub
	
	Private Sub s_s_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _s_s_0.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		' These ranges cover printable codes 32 to 126 except the digits 48 to 57.
		Select Case KeyAscii
			Case 47, 46, 32 To 45, 58 To 126
				ascii_check()
		End Select
		
		If (KeyAscii = 0) Then
			eventArgs.Handled = True
		End If
	End Sub
End Class
