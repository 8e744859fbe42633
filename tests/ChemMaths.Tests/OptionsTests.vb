Imports Microsoft.Win32

''' <summary>
''' Answers the settings windows through Program.Answer and checks both the in-memory result and the
''' values written to the registry.
''' </summary>
Public Class OptionsTests
    Private Shared Function SavedValue(ByVal name As String) As Object
        ' Opens the key under HKEY_LOCAL_MACHINE read-only. Using disposes it once GetValue has
        ' returned, and GetValue returns Nothing for a missing value.
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(reg_key)
            Return key.GetValue(name)
        End Using
    End Function

    <Fact>
    Public Sub NumberFormatSetsDecimalPlacesOfResults()
        Dim main As MainForm = Program.Start()
        main.SettingsToolStripMenuItem.PerformClick()
        Assert.Equal("SetUnits", main.treeView1.Nodes(0).Nodes(0).Text)
        ' The answer must be registered before the form opens: the form is modal, so the call that
        ' opens it returns only after the ticker has run this action.
        Program.Answer("frmunitset", Sub(f)
                                         Dim unitset As frmunitset = CType(f, frmunitset)
                                         unitset.chkscinotation.Checked = False
                                         ' Three places with scientific notation off give the
                                         ' format "0.000".
                                         unitset.numdecplaces.Value = 3
                                         unitset.btnok.PerformClick()
                                     End Sub)
        main.treeView1.SelectedNode = main.treeView1.Nodes(0).Nodes(0)
        Assert.Equal("0.000", strunit_set)
        Assert.Equal("0.000", SavedValue("unitstr"))
        ' Back on Convert Unit, results take the new format.
        main.tabmain.SelectedTab = main.Tabequations
        main.tabmain.SelectedTab = main.Tabunits
        main.txtconvert.Text = "2"
        ' The pattern needs exactly three digits after the point: "2.000" matches, but "2.0000"
        ' and "2E+00" do not.
        Assert.Matches("^-?\d+\.\d{3}$", main.lab_resultsln.Text)
        ' Reopened, the form shows three places again.
        Dim shown As Decimal = -1
        ' This replaces the earlier answer. It reads the value and closes without OK, so nothing
        ' is saved again.
        Program.Answer("frmunitset", Sub(f)
                                         shown = CType(f, frmunitset).numdecplaces.Value
                                         f.Close()
                                     End Sub)
        main.tabmain.SelectedTab = main.Tabequations
        main.SettingsToolStripMenuItem.PerformClick()
        main.treeView1.SelectedNode = main.treeView1.Nodes(0).Nodes(0)
        ' shown starts at -1, so the assert fails if the action never ran.
        Assert.Equal(3D, shown)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndShownWhenReopened()
        Dim main As MainForm = Program.Start()
        main.tabmain.SelectedTab = main.tabmediaweb
        ' Returns the "wav" row of the file-type list, or Nothing if it is not listed.
        Dim wavItem As Func(Of frmsettings, ListViewItem) = Function(s) s.lviewfiletypes.Items.Cast(Of ListViewItem).FirstOrDefault(Function(i) i.Text = "wav")
        Program.Answer("frmsettings", Sub(f)
                                          Dim settings As frmsettings = CType(f, frmsettings)
                                          settings.numdecplaces.Value = 2
                                          settings.chkscinotation.Checked = True
                                          settings.chkwebnodedbclk.Checked = True
                                          settings.chkfillplaynow.Checked = True
                                          settings.chksupse.Checked = False
                                          wavItem(settings).Checked = False
                                          settings.Button1.PerformClick()
                                      End Sub)
        main.ToolStripmnusettings.PerformClick()
        ' Two places with scientific notation are saved as "0.00E+00".
        Assert.Equal("0.00E+00", SavedValue("unitstr"))
        ' Checked boxes are saved as 1, and an unchecked box as 0.
        Assert.Equal(1, SavedValue("iwebdbclk"))
        Assert.Equal(1, SavedValue("iplaynow"))
        Assert.Equal(0, SavedValue("surscript"))
        Dim places As Decimal = -1, scientific, webclick As Boolean
        Dim wav As String = ""
        ' The unchecked type is still listed, and is checked again.
        Program.Answer("frmsettings", Sub(f)
                                          Dim settings As frmsettings = CType(f, frmsettings)
                                          places = settings.numdecplaces.Value
                                          scientific = settings.chkscinotation.Checked
                                          webclick = settings.chkwebnodedbclk.Checked
                                          Dim item As ListViewItem = wavItem(settings)
                                          ' Joins the text and the checked state, giving
                                          ' "wavFalse" when the row is listed but unchecked, and
                                          ' "" when it is missing.
                                          wav = If(item Is Nothing, "", item.Text & item.Checked)
                                          ' The row is checked again so later runs start with wav
                                          ' enabled, which the saved "|wav1|" below confirms.
                                          If item IsNot Nothing Then item.Checked = True
                                          settings.Button1.PerformClick()
                                      End Sub)
        main.ToolStripmnusettings.PerformClick()
        Assert.Equal(2D, places)
        Assert.True(scientific)
        Assert.True(webclick)
        Assert.Equal("wavFalse", wav)
        Assert.Contains("|wav1|", CStr(SavedValue("ptypes")))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
