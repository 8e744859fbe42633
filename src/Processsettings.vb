''' <summary>
''' Windows form for choosing where prosim data is saved and whether saving is on, kept in two
''' My.Settings values. Load copies both settings into the label and checkbox. The select button
''' writes a chosen path to the label and the filename setting straight away. Apply then sets the
''' on/off flag from the checkbox and label, and Close shuts the form.
''' </summary>
Public Class processsettings

    ''' <summary>
    ''' A path chosen here is stored in settings at once, without Apply, but saving only turns on
    ''' when Apply sees the box ticked; Cancel changes nothing, and any exception is silently
    ''' ignored.
    ''' </summary>
    Private Sub btnprosimdataselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprosimdataselect.Click
        Try
            Dim saveFileDialog1 As SaveFileDialog = New SaveFileDialog
            Dim line As String = ""
            Dim header As String = ""
            Dim col As ArrayList
            Dim col1 As ArrayList
            Dim addtype As String = ""
            Dim addpath As String = ""

            col = New ArrayList
            col1 = New ArrayList

            saveFileDialog1.InitialDirectory = Application.StartupPath & "\examples"
            saveFileDialog1.Title = "Save Data File"
            saveFileDialog1.CheckFileExists = False
            saveFileDialog1.CheckPathExists = True
            saveFileDialog1.DefaultExt = "dat"
            saveFileDialog1.Filter = "Data Files (*.dat)|*.dat"
            saveFileDialog1.FilterIndex = 2
            saveFileDialog1.RestoreDirectory = True
            saveFileDialog1.OverwritePrompt = True
            If saveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                lbdatafilesaveprosim.Text = saveFileDialog1.FileName()
                My.Settings.prosimdatfilename = saveFileDialog1.FileName()

            End If

        Catch ex As Exception


        End Try
    End Sub

 
    Private Sub processsettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's default path with the one last stored, and ticks the box when
        ' saving is on, so Apply keeps it on.
        lbdatafilesaveprosim.Text = My.Settings.prosimdatfilename.ToString
        chksaveprosimdata.Checked = My.Settings.saveprosimfile
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnapplysetpro.Click
        ' Saving is enabled only with a non-empty path, so a ticked box with an empty label still
        ' turns it off.
        If chksaveprosimdata.Checked = True And lbdatafilesaveprosim.Text <> "" Then
            My.Settings.prosimdatfilename = lbdatafilesaveprosim.Text
            My.Settings.saveprosimfile = True

        Else
            ' Only the flag is cleared; the stored filename is kept, so Load shows it again.
            My.Settings.saveprosimfile = False
        End If
    End Sub

    ''' <summary>
    ''' Closing without Apply drops checkbox changes, though a path picked through the dialog is
    ''' already stored.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclosesetpro.Click
        Me.Close()

    End Sub
End Class
