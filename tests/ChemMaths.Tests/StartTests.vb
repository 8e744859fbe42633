Public Class StartTests
    <Fact>
    Public Sub StartShowsMainWindowWithUnitConversions()
        Dim main As MainForm = Program.Start()
        Assert.Equal("ChemMaths V11.0 - Unregistered", main.Text)
        Assert.Equal("Tabunits", main.tabmain.SelectedTab.Name)
        Assert.Equal("Unit Conversions", main.treeView1.Nodes(0).Text)
        Assert.Equal("Convert Unit", main.treeView1.SelectedNode.Text)
        Assert.True(main.cmd_unitsgroupadd.Items.Count >= 2)
        Assert.StartsWith("METHOD of USE", main.rtxt_instr.Text)
    End Sub

    <Fact>
    Public Sub UnlockRefusesAnyNumber()
        Dim main As MainForm = Program.Start()
        Program.Messages.Clear()
        Program.Answer("frmpass", Sub(f)
                                      Dim pass As frmpass = CType(f, frmpass)
                                      pass.txtpass.Text = "1234-5678-9012"
                                      pass.btnpass.PerformClick()
                                      If pass.Visible Then pass.Close()
                                  End Sub)
        main.ToolStripMenuItem20.PerformClick()
        Assert.Contains(Program.Messages, Function(m) m.Contains("Registration Number failed"))
        Assert.EndsWith("- Unregistered", main.Text)
    End Sub
End Class
