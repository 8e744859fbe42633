''' <summary>
''' Loads symbolsfile.rtf from the application's startup folder into the rich text box when the form
''' loads, and a button handler closes the form.
''' </summary>
Public Class frmDisplayhelp

    Private Sub frmDisplayhelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim symfn As String
        symfn = Application.StartupPath + "\symbolsfile.rtf"
        Me.rchSymboltxt.LoadFile(symfn)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class
