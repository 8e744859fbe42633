Public Class StartTests
    <Fact>
    Public Sub StartShowsMainWindowWithUnitConversions()
        Program.Start()
        Dim first() As String = Program.FirstScreen
        Assert.Equal({"ChemMaths V11.0 - Unregistered", "Tabunits", "Unit Conversions", "Convert Unit"}, first.Take(4).ToArray())
        Assert.True(CInt(first(4)) >= 2)
        Assert.StartsWith("METHOD of USE", first(5))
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
