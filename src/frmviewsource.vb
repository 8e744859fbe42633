''' <summary>
''' Shows text in a rich text box and lets the user save it, copy the selection, and highlight every
''' occurrence of a search term. Saving uses the save dialog of MainForm's default instance. The
''' search runs when Enter is pressed in the toolbar text box, and each match is restyled as bold
''' red Verdana.
''' </summary>
Public Class frmviewsource

    Private Sub btnclosevs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub


    Private Sub ToolStripbtnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtnsave.Click
        With MainForm.DefInstance
            .SaveFileDialog1.DefaultExt = "rtf"
            .SaveFileDialog1.OverwritePrompt = True
            .SaveFileDialog1.Filter = "Data files (*.rtf)|*.rtf|txt (*.txt)|*.txt"
            If (.SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Dim fname As String = .SaveFileDialog1.FileName
                ' FilterIndex counts from 1: index 1 is the rtf entry and index 2 the txt entry,
                ' and any other value saves nothing.
                If (.SaveFileDialog1.FilterIndex = 1) Then
                    txtrichbox.SaveFile(fname, RichTextBoxStreamType.RichText)
                ElseIf (.SaveFileDialog1.FilterIndex = 2) Then
                    txtrichbox.SaveFile(fname, RichTextBoxStreamType.PlainText)
                End If
            End If
        End With


    End Sub

    Private Sub ToolStripbtncopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripbtncopy.Click
        Me.txtrichbox.Copy()
    End Sub

    Private Sub ToolStripTxtfind_Keydown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTxtfind.KeyDown
        ' Holds the start index of the latest match, or -1 once Find reports none.
        Dim myfind As Integer = 0
        Try


            Dim lastpos As Integer
            Dim y As Integer

            lastpos = 0

            If e.KeyCode = Keys.Enter Then


                ' Each match found is selected, so the two lines below style that match.
                myfind = txtrichbox.Find(ToolStripTxtfind.Text, 0, txtrichbox.Text.Length, RichTextBoxFinds.None)
                If myfind >= 0 Then txtrichbox.Select(myfind, ToolStripTxtfind.Text.Length)
                txtrichbox.SelectionFont = New Drawing.Font("Verdana", 12, FontStyle.Bold)
                txtrichbox.SelectionColor = Color.Red
                If myfind >= 0 Then
                    ' Setting y to myfind makes Next resume one past the last match, so a match at
                    ' 10 starts the next search at 11, and a result of -1 leaves the loop.
                    For y = myfind To Me.txtrichbox.Text.Length
                        myfind = txtrichbox.Find(ToolStripTxtfind.Text, y, txtrichbox.Text.Length, RichTextBoxFinds.None)
                        If myfind >= 0 Then txtrichbox.Select(myfind, ToolStripTxtfind.Text.Length)

                        txtrichbox.SelectionFont = New Drawing.Font("Verdana", 12, FontStyle.Bold)
                        txtrichbox.SelectionColor = Color.Red
                        y = myfind

                        If myfind = -1 Then
                            Exit For
                        End If
                    Next y


                End If


            End If

        Catch ex As Exception

        End Try

    End Sub

    
End Class
