''' <summary>
''' Shows a nag screen for the unregistered version. Clicking a link in the text opens it with the
''' shell's default handler, and any failure is reported through errordisplay with the link text. A
''' button closes the form.
''' </summary>
Public Class frmaboutregversion

    Private Sub frmaboutregversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rtxt_instr.Text = "Unregistered Version is being used - Nag Screen. Purchases can be made on the from the Website https://www.company.example/purpage.aspx"
    End Sub

    Private Sub rtxt_instr_TextLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles rtxt_instr.LinkClicked
        Try
            System.Diagnostics.Process.Start(e.LinkText) 'opens the link using the default web browser
        Catch ex As Exception
            errordisplay("Couldn't open default web browser, directly open your web browser and visit:  " & e.LinkText)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
