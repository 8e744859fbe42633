' Loading the form gathers the full path of each row selected in the main form's music list and
' passes them to statsview, which fills the details list and the total-time label; if nothing is
' selected it shows an error and closes.
Imports System.io

Public Class frminfo

    Private Sub frminfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim filenames, locationnames As String
        filenames = ""
        locationnames = ""
        Dim n As Integer
        Dim fileslist As New ListView
        Dim tempfiles As New ArrayList

        infoListView.View = View.Details

        fileslist = MainForm.DefInstance.lstmusicplay
        If fileslist.SelectedItems.Count > 0 Then
            For n = 0 To fileslist.SelectedItems.Count - 1
                filenames = fileslist.SelectedItems.Item(n).Text
                ' The fourth column holds the folder, so a folder "C:\Music" and name "a.mp3" give
                ' "C:\Music\a.mp3".
                locationnames = fileslist.SelectedItems.Item(n).SubItems(3).Text
                tempfiles.Add(locationnames + "\" + filenames)
            Next
            statsview(tempfiles, infoListView, labtotaltime)
        Else
            errordisplay("No file selected. Select a file(s) to display details.")
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Empties the details list before the form closes.
        infoListView.Items.Clear()

        Me.Close()
    End Sub

End Class
