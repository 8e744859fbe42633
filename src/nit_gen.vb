' Weights up to five numeric entries by fixed factors, writes the total to a label on MainForm's
' default instance and closes itself on success.
Option Strict Off
Option Explicit On
Friend Class nit_gen
	Inherits System.Windows.Forms.Form
	Private Shared m_vb6FormDefInstance As nit_gen
	Private Shared m_InitializingDefInstance As Boolean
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
		InitializeComponent()
	End Sub
	Public Shared Property DefInstance() As nit_gen
		Get
			' The flag set around this construction makes the constructor store itself as the
			' default, and a closed, disposed form is replaced by a fresh one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New nit_gen()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As nit_gen)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
Dim sum As Double
On Error GoTo L0
        sum = 0
        ' Val skips blank, zero or negative entries; for example, 2 here and 1 in _comp_con_28
        ' give 62.8 + 58.62 = 121.42.
        If Val(_comp_con_35.Text) > 0 Then sum = sum + (_comp_con_35.Text * 31.4)
		If Val(_comp_con_28.Text) > 0 Then sum = sum + (_comp_con_28.Text * 58.62)
		If Val(_comp_con_29.Text) > 0 Then sum = sum + (_comp_con_29.Text * 43.96)
		If Val(_comp_con_30.Text) > 0 Then sum = sum + (_comp_con_30.Text * 18.84)
		If Val(_comp_con_31.Text) > 0 Then sum = sum + (_comp_con_31.Text * 58.7)
		MainForm.DefInstance.lab_chem_ans_5.Text = sum
		DefInstance.Close()
L0: 
		' Success also falls through here with Err.Number 0, while text like "3abc" passes Val but
		' fails the implicit multiplication, so this form stays open and the label shows the error
		' text.
		If Err.Number > 0 Then
			MainForm.DefInstance.lab_chem_ans_5.Text = "Error!check data entry"
		Else
		End If
	End Sub
End Class
