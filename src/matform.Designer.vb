Partial Friend Class matform
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents mdo As System.Windows.Forms.Button
    Public WithEvents jinter As System.Windows.Forms.RadioButton
    Public WithEvents ginter As System.Windows.Forms.RadioButton
    Public WithEvents niter As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents cm1 As System.Windows.Forms.Button
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents xt1 As System.Windows.Forms.TextBox
    Public WithEvents xt2 As System.Windows.Forms.TextBox
    Public WithEvents xt3 As System.Windows.Forms.TextBox
    Public WithEvents xt4 As System.Windows.Forms.TextBox
    Public WithEvents xt5 As System.Windows.Forms.TextBox
    Public WithEvents xt6 As System.Windows.Forms.TextBox
    Public WithEvents xt7 As System.Windows.Forms.TextBox
    Public WithEvents xt8 As System.Windows.Forms.TextBox
    Public WithEvents xt9 As System.Windows.Forms.TextBox
    Public WithEvents xt10 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _La4_0 As System.Windows.Forms.Label
    Public WithEvents _La5_0 As System.Windows.Forms.Label
    Public WithEvents _La6_0 As System.Windows.Forms.Label
    Public WithEvents _La7_0 As System.Windows.Forms.Label
    Public WithEvents _La8_0 As System.Windows.Forms.Label
    Public WithEvents _La9_0 As System.Windows.Forms.Label
    Public WithEvents _La4_1 As System.Windows.Forms.Label
    Public WithEvents _La4_2 As System.Windows.Forms.Label
    Public WithEvents _La5_1 As System.Windows.Forms.Label
    Public WithEvents _La5_2 As System.Windows.Forms.Label
    Public WithEvents _La6_1 As System.Windows.Forms.Label
    Public WithEvents _La6_2 As System.Windows.Forms.Label
    Public WithEvents _La7_1 As System.Windows.Forms.Label
    Public WithEvents _La7_2 As System.Windows.Forms.Label
    Public WithEvents _La8_1 As System.Windows.Forms.Label
    Public WithEvents _La8_2 As System.Windows.Forms.Label
    Public WithEvents _La9_1 As System.Windows.Forms.Label
    Public WithEvents _La9_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents _Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_5 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label3_8 As System.Windows.Forms.Label
    Public WithEvents _Label3_9 As System.Windows.Forms.Label
    Public WithEvents _Lal5_0 As System.Windows.Forms.Label
    Public WithEvents _Lal6_0 As System.Windows.Forms.Label
    Public WithEvents _Lal7_0 As System.Windows.Forms.Label
    Public WithEvents _Lal8_0 As System.Windows.Forms.Label
    Public WithEvents _Lal5_1 As System.Windows.Forms.Label
    Public WithEvents _Lal5_2 As System.Windows.Forms.Label
    Public WithEvents _Lal6_1 As System.Windows.Forms.Label
    Public WithEvents _Lal6_2 As System.Windows.Forms.Label
    Public WithEvents _Lal7_1 As System.Windows.Forms.Label
    Public WithEvents _Lal7_2 As System.Windows.Forms.Label
    Public WithEvents _Lal8_1 As System.Windows.Forms.Label
    Public WithEvents _Lal8_2 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents matadd As System.Windows.Forms.Button
    Public WithEvents matmult As System.Windows.Forms.Button
    Public WithEvents matsub As System.Windows.Forms.Button
    Public WithEvents t1 As System.Windows.Forms.Button
    Public WithEvents t2 As System.Windows.Forms.Button
    Public WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents ncol As System.Windows.Forms.TextBox
    Public WithEvents mapply As System.Windows.Forms.Button
    Public WithEvents _smat_0 As System.Windows.Forms.Label
    Public WithEvents _smat_1 As System.Windows.Forms.Label
    Public WithEvents _smat_2 As System.Windows.Forms.Label
    Public WithEvents _smat_3 As System.Windows.Forms.Label
    Public WithEvents _smat_4 As System.Windows.Forms.Label
    Public WithEvents _smat_5 As System.Windows.Forms.Label
    Public WithEvents _smat_6 As System.Windows.Forms.Label
    Public WithEvents _smat_7 As System.Windows.Forms.Label
    Public WithEvents _smat_8 As System.Windows.Forms.Label
    Public WithEvents _smat_9 As System.Windows.Forms.Label
    Public WithEvents _smat_10 As System.Windows.Forms.Label
    Public WithEvents _smat_11 As System.Windows.Forms.Label
    Public WithEvents _smat_12 As System.Windows.Forms.Label
    Public WithEvents _smat_13 As System.Windows.Forms.Label
    Public WithEvents _smat_14 As System.Windows.Forms.Label
    Public WithEvents _smat_15 As System.Windows.Forms.Label
    Public WithEvents _smat_16 As System.Windows.Forms.Label
    Public WithEvents _smat_17 As System.Windows.Forms.Label
    Public WithEvents _smat_18 As System.Windows.Forms.Label
    Public WithEvents _smat_19 As System.Windows.Forms.Label
    Public WithEvents _smat_20 As System.Windows.Forms.Label
    Public WithEvents _smat_21 As System.Windows.Forms.Label
    Public WithEvents _smat_22 As System.Windows.Forms.Label
    Public WithEvents _smat_23 As System.Windows.Forms.Label
    Public WithEvents _smat_24 As System.Windows.Forms.Label
    Public WithEvents _smat_25 As System.Windows.Forms.Label
    Public WithEvents _smat_26 As System.Windows.Forms.Label
    Public WithEvents _smat_27 As System.Windows.Forms.Label
    Public WithEvents _smat_28 As System.Windows.Forms.Label
    Public WithEvents _smat_29 As System.Windows.Forms.Label
    Public WithEvents _smat_30 As System.Windows.Forms.Label
    Public WithEvents _smat_31 As System.Windows.Forms.Label
    Public WithEvents _smat_32 As System.Windows.Forms.Label
    Public WithEvents _smat_33 As System.Windows.Forms.Label
End Class
