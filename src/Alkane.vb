' Sums nine weighted text box entries into one group total, writes it to a label on MainForm and
' closes the form. Option Strict Off lets each Text string be multiplied by a Double through
' implicit conversion. Callers reach the form through the shared DefInstance.
Option Strict Off
Option Explicit On
Friend Class Alkane
	Inherits System.Windows.Forms.Form

    '  * DESCRIPTION: Alkane\Olefin\Alkyne Group Calculation

    Private Shared m_vb6FormDefInstance As Alkane
    Public Shared Property DefInstance() As Alkane
        Get
            ' A closed form is disposed, so the next access builds a fresh instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New Alkane()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As Alkane)
            m_vb6FormDefInstance = Value
        End Set
    End Property
    Private Shared m_InitializingDefInstance As Boolean

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        On Error GoTo L0

        Dim total As Double

        ' Blank or non-numeric boxes are skipped and add zero. For example, 2 in _comp_con_0 and 1
        ' in _comp_con_1 give 2 × 36.84 + 30.4 = 104.08.
        total = 0
        '* Add All Components
        '* Data Validation
        If IsNumeric(_comp_con_0.Text) Then total = total + _comp_con_0.Text * (36.84)
        If IsNumeric(_comp_con_1.Text) Then total = total + _comp_con_1.Text * (30.4)
        If IsNumeric(_comp_con_2.Text) Then total = total + _comp_con_2.Text * (20.93)
        If IsNumeric(_comp_con_3.Text) Then total = total + _comp_con_3.Text * (7.37)
        If IsNumeric(_comp_con_4.Text) Then total = total + _comp_con_4.Text * (21.77)
        If IsNumeric(_comp_con_5.Text) Then total = total + _comp_con_5.Text * (21.35)
        If IsNumeric(_comp_con_6.Text) Then total = total + _comp_con_6.Text * (15.91)
        If IsNumeric(_comp_con_7.Text) Then total = total + _comp_con_7.Text * (24.7)
        If IsNumeric(_comp_con_8.Text) Then total = total + _comp_con_8.Text * (24.7)
        '* Assign total to Main Text
        MainForm.DefInstance.lab_chem_ans_1.Text = CStr(total)
        '* Upload New Value and close Form
        Alkane.DefInstance.Close()
        ' Keeps a successful run from falling into the error handler.
        Exit Sub
L0:
        '* Error Control
        If Err.Number > 0 Then
            ' If the error arises before Close, the form stays open for re-entry.
            MainForm.DefInstance.lab_chem_ans_1.Text = "Error! re-enter Data"
        End If

    End Sub


    Private Sub Alkane_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

    End Sub



End Class
