' Collects 24 numbers from the form's text boxes, multiplies each by a fixed weight, and sums them
' into one result. The result is written to a label on the default instance of MainForm, and then
' this form closes. Both forms are reached through shared default instances: DefInstance creates
' or recreates one on demand, and the constructor registers the first qualifying instance.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms

Friend Class viscal
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default instance returned by DefInstance. m_InitializingDefInstance tells the
    ''' constructor that DefInstance itself is creating the form.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As viscal
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        ' A new form becomes the default only if none exists yet. That happens either while
        ' DefInstance is building it, or when this type declares the assembly's entry point. Any
        ' error in that reflection check is swallowed, leaving no default.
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
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As viscal
        Get
            ' A missing or disposed instance is replaced with a fresh one rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New viscal()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As viscal)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' Any runtime error jumps to L0, where a nonzero Err.Number selects the error message.
        On Error GoTo L0
        Dim ans() As Double
        ReDim ans(0)
        ' Val reads the leading numeric part of the text, so "12abc" gives 12 and "abc" gives 0
        ' rather than an error.
        am1_(0) = Val(_am_0.Text)
        am1_(1) = Val(_am_1.Text)
        am1_(2) = Val(_am_2.Text)
        am1_(3) = Val(_am_3.Text)
        am1_(4) = Val(_am_4.Text)
        am1_(5) = Val(_am_5.Text)
        am1_(6) = Val(_am_6.Text)
        am1_(7) = Val(_db_0.Text)
        am1_(8) = Val(_db_1.Text)
        am1_(9) = Val(_db_2.Text)
        am1_(10) = Val(_db_3.Text)
        am1_(11) = Val(_db_4.Text)
        am1_(12) = Val(_db_5.Text)
        am1_(13) = Val(_db_6.Text)
        am1_(14) = Val(_st1_0.Text)
        am1_(15) = Val(_st1_1.Text)
        ' Index order differs from control names here: am1_(16) comes from _st1_3 and am1_(19)
        ' from _st1_2, which pairs those boxes with the weights below.
        am1_(16) = Val(_st1_3.Text)
        am1_(17) = Val(_st1_4.Text)
        am1_(18) = Val(_st1_5.Text)
        am1_(19) = Val(_st1_2.Text)
        am1_(20) = Val(_st1_6.Text)
        am1_(21) = Val(_st1_7.Text)
        am1_(22) = Val(_st1_8.Text)
        am1_(23) = Val(_st1_9.Text)


        ' Subtracting the negated total adds it, so each line adds input times weight. Example:
        ' _am_0 = 2 and _db_0 = 1, all others 0, gives 2*2.7 + 1*(-15.5) = -10.1.
        ans(0) = am1_(0) * 2.7 - -ans(0)
        ans(0) = am1_(1) * 29.7 - -ans(0)
        ans(0) = am1_(2) * 50.2 - -ans(0)
        ans(0) = am1_(3) * 37# - -ans(0)
        ans(0) = am1_(4) * 60# - -ans(0)
        ans(0) = am1_(5) * 79# - -ans(0)
        ans(0) = am1_(6) * 110# - -ans(0)
        ans(0) = am1_(7) * -15.5 - -ans(0)
        ans(0) = am1_(8) * -24# - -ans(0)
        ans(0) = am1_(9) * -21# - -ans(0)
        ans(0) = am1_(10) * -9# - -ans(0)
        ans(0) = am1_(11) * -17# - -ans(0)
        ans(0) = am1_(12) * 3# - -ans(0)
        ans(0) = am1_(13) * -1# - -ans(0)
        ans(0) = am1_(14) * 8 - -ans(0)
        ans(0) = am1_(15) * 10 - -ans(0)
        ans(0) = am1_(16) * 10 - -ans(0)
        ans(0) = am1_(17) * 4 - -ans(0)
        ans(0) = am1_(18) * 6 - -ans(0)
        ans(0) = am1_(19) * 55.6 - -ans(0)
        ans(0) = am1_(20) * 57.1 - -ans(0)
        ans(0) = am1_(21) * 90 - -ans(0)
        ans(0) = am1_(22) * 104.4 - -ans(0)
        ans(0) = am1_(23) * 80 - -ans(0)
        MainForm.DefInstance.lab_chem_ans_1.Text = CStr(ans(0))
        DefInstance.Close()
' On success control falls through here with Err.Number 0, so the written result stays.
L0:
        If Err.Number > 0 Then
            MainForm.DefInstance.lab_chem_ans_1.Text = "Error!incorrect number entered"
        End If

    End Sub


    ''' <summary>
    ''' Only the 14 _am_ and _db_ boxes are reset to "0" on load; the _st1_ boxes keep their
    ''' designer text.
    ''' </summary>
    Private Sub viscal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        _am_0.Text = CStr(0)
        _am_1.Text = CStr(0)
        _am_2.Text = CStr(0)
        _am_3.Text = CStr(0)
        _am_4.Text = CStr(0)
        _am_5.Text = CStr(0)
        _am_6.Text = CStr(0)

        _db_0.Text = CStr(0)
        _db_1.Text = CStr(0)
        _db_2.Text = CStr(0)
        _db_3.Text = CStr(0)
        _db_4.Text = CStr(0)
        _db_5.Text = CStr(0)
        _db_6.Text = CStr(0)

    End Sub

    Private Sub _am_0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _am_0.TextChanged

    End Sub
End Class
