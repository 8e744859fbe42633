' Stand-in for System.Windows.Forms.SendKeys.Send where Mono's differs from Windows: Mono sends the keys
' under the Ctrl key the user still holds. The KeyPress filters of MainForm.30.vb / MainForm.31.vb answer
' a refused key with "{backspace}"; after Ctrl+A or Ctrl+V that comes back as Ctrl+Backspace, is refused
' in turn, and the program loops for ever. Here a held Ctrl is let go first (its key-up queued ahead of
' the keys, as Mono's own SendKeys queues them), so the backspace is the plain one Windows sends.
' Declared in the program's namespace, so the program's SendKeys.Send calls come here.
Option Strict On

Public NotInheritable Class SendKeys
    Private Shared ReadOnly addVKey As Reflection.MethodInfo = GetType(System.Windows.Forms.SendKeys).GetMethod(
        "AddVKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static, Nothing, {GetType(Integer), GetType(Boolean)}, Nothing)

    Private Sub New()
    End Sub

    Public Shared Sub Send(ByVal text As String)
        If addVKey IsNot Nothing AndAlso (Control.ModifierKeys And Keys.Control) <> 0 Then
            addVKey.Invoke(Nothing, New Object() {CInt(Keys.ControlKey), False})
        End If
        System.Windows.Forms.SendKeys.Send(text)
    End Sub
End Class
