' Keeps one shared default instance of the form, created on demand, and filters what can be typed
' into the amat box so that digits, signs, the decimal point, comma and the letters E and e get
' through while most other printable keys are blocked.
Partial Friend Class matform
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As matform
        Get
            ' A form that has been closed and disposed is also replaced, so the getter hands back
            ' a fresh usable instance instead.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is true only while the constructor runs.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New matform()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As matform)
            m_vb6FormDefInstance = value
        End Set
    End Property

    Private Sub amat_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles amat.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            ' Allowed printable codes are 43 to 46, 48 to 57, 63, 69 and 101; for example 69 (E)
            ' passes but 70 (F) is blocked, and control keys below 32 such as backspace also pass.
            Case 47
                KeyAscii = 0
            Case 32 To 42
                KeyAscii = 0
            Case 58 To 62
                KeyAscii = 0
            Case 64 To 68
                KeyAscii = 0
            Case 70 To 100
                KeyAscii = 0
            Case 102 To 126
                KeyAscii = 0
        End Select
        ' A key set to null above is blocked; every other key reaches the box.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
End Class
