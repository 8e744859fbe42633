Public Class frminfoplaylist
    Private Sub frminfoplaylist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rayplaylist As New ArrayList
        Dim spiece() As String
        Dim sdata As String
        ' Column headers show only in Details view, so set this before any columns are added.
        playlistinfoListView.View = View.Details
        rayplaylist = rtnplaylistdata(sdefburnlist)
        For Each sdata In rayplaylist
            ' Each entry is split on the caret: name^bytes^folder^duration^durationString^Title^CurrentBitrate.
            ' The seconds (piece 3) are left out, so the pieces meet the six designer columns.
            spiece = sdata.Split("^")
            Select Case spiece(0)
                Case "size"

                Case "souceurl"

            End Select

            playlistinfoListView.Items.Add(New ListViewItem(New String() {spiece(0), spiece(1), spiece(2), spiece(4), spiece(5), spiece(6)}))
        Next
    End Sub

    Private Sub btnokplaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnokplaylist.Click
        Me.Close()
    End Sub
End Class
