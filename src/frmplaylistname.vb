''' <summary>
''' Creates a named music list from the name typed in this dialog, optionally filled with the tracks
''' selected in the main form's list, then closes the dialog.
''' </summary>
Public Class frmplaylistname

    Private Sub btncreatemuslist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncreatemuslist.Click
        Dim spath As String = ""
        Dim szname As String = ""
        Dim rayplst As New ArrayList
        Try
            If txtmusiclstname.Text.Trim.Length > 0 Then
                ' Tracks are gathered only when the box is checked and something is selected;
                ' otherwise playmusiclist gets an empty ArrayList.
                If chkaddfiles.Checked AndAlso MainForm.DefInstance.lstmusicplay.SelectedItems.Count > 0 Then
                    Dim i As Integer
                    For i = 0 To MainForm.DefInstance.lstmusicplay.SelectedItems.Count - 1
                        szname = MainForm.DefInstance.lstmusicplay.SelectedItems.Item(i).Text
                        spath = MainForm.DefInstance.lstmusicplay.SelectedItems.Item(i).SubItems(3).Text
                        ' Sub-item 3 is used as the folder, so a.mp3 in C:\Music becomes
                        ' C:\Music\a.mp3.
                        rayplst.Add(spath + "\" + szname)
                    Next i
                End If
                Call playmusiclist(txtmusiclstname.Text.Trim, rayplst)
                Call errordisplay("Music List " & txtmusiclstname.Text & " has been created!")
            End If
            ' A blank name skips creation but still closes; an exception skips this close, leaving
            ' the dialog open.
            Me.Close()
        Catch ex As Exception
            Call programissue(ex.Message.ToString, "btncreatemuslist_Click")
            Exit Sub
        End Try
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.Close()
    End Sub
End Class
