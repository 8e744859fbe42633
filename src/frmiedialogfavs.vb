Option Strict Off
Option Explicit On
Imports System.IO
''' <summary>
''' Exports the selected web favourite as Internet shortcut files: the user gives the file name and
''' the folder (the Favorites folder where the system has one), and SaveIEFavourite writes them.
''' </summary>
Public Class frmiedialogfavs
    Inherits System.Windows.Forms.Form
    Friend Label1 As New Label With {.Text = "Name :", .Location = New Point(12, 15), .AutoSize = True}
    Friend WithEvents txtfavname As New TextBox With {.Location = New Point(90, 12), .Size = New Size(300, 24)}
    Friend Label2 As New Label With {.Text = "Folder :", .Location = New Point(12, 50), .AutoSize = True}
    Friend WithEvents txtfavfolder As New TextBox With {.Location = New Point(90, 47), .Size = New Size(260, 24)}
    Friend WithEvents btnfolder As New Button With {.Text = "...", .Location = New Point(356, 46), .Size = New Size(34, 26)}
    Friend WithEvents btnsave As New Button With {.Text = "Save", .Location = New Point(214, 88), .Size = New Size(85, 28)}
    Friend WithEvents btncancel As New Button With {.Text = "Cancel", .Location = New Point(305, 88), .Size = New Size(85, 28)}

    Public Sub New()
        Text = "Write to IE Favs"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(404, 128)
        Controls.AddRange(New Control() {Label1, txtfavname, Label2, txtfavfolder, btnfolder, btnsave, btncancel})
        AcceptButton = btnsave
        CancelButton = btncancel
    End Sub

    ' Each showing offers the selected node's text as the name ("/" is not allowed in a file name)
    ' and keeps the folder chosen last, starting at the Favorites folder.
    Private Sub frmiedialogfavs_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim selectedNode As TreeNode = MainForm.DefInstance.Treewebview.SelectedNode
        txtfavname.Text = If(IsNothing(selectedNode), "", selectedNode.Text.Replace("/", "_"))
        If txtfavfolder.Text = "" Then txtfavfolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
    End Sub

    Private Sub btnfolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnfolder.Click
        Using dialog As New FolderBrowserDialog With {.SelectedPath = txtfavfolder.Text}
            If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then txtfavfolder.Text = dialog.SelectedPath
        End Using
    End Sub

    Private Sub btnsave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnsave.Click
        If Not Directory.Exists(txtfavfolder.Text) Then
            MsgBox("Please choose the folder for the favourites.")
            Exit Sub
        End If
        MainForm.DefInstance.SaveIEFavourite(txtfavname.Text, txtfavfolder.Text)
        Close()
    End Sub

    Private Sub btncancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btncancel.Click
        Close()
    End Sub
End Class
