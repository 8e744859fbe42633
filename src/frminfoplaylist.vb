Public Class frminfoplaylist
    Private Sub frminfoplaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rayplaylist As New ArrayList
        Dim spiece() As String
        Dim sdata As String
        ' Column headers show only in Details view, so set this before any columns are added.
        playlistinfoListView.View = View.Details
        rayplaylist = rtnplaylistdata(sdefburnlist)
        For Each sdata In rayplaylist
            ' Each entry is split on the caret; the first piece is the field key.
            spiece = sdata.Split("^")
            Select Case spiece(0)
                Case "size"

                Case "souceurl"

            End Select

            playlistinfoListView.Columns.Add(spiece(0))
        Next
    End Sub

    Private Sub btnokplaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnokplaylist.Click
        Me.Close()
    End Sub
End Class
