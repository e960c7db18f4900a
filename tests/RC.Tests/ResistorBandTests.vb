<TestFixture>
Public Class ResistorBandTests

    Private f As RC.frmRC

    <TearDown>
    Public Sub CloseForm()
        f.Dispose()
        RC.My.MyProject.Forms.FrmAbout.Visible = False
    End Sub

    <Test>
    Public Sub FourBandsGiveNominalToleranceAndRange()
        f = MainForm(1)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2, f.Cmd4, f.Label6_11)
        f.CmdR.PerformClick()
        Assert.That(f.TxtR.Text, [Is].EqualTo("4,7 кОм 5%" & vbCrLf & "(4,465 - 4,935) кОм"))
        StringAssert.Contains("полученный номинал соответствует группе допуска.", f.TxtStatus.Text)
        Assert.That(f.Label5_0.BackColor, [Is].EqualTo(f.Label6_4.BackColor))
        Assert.That(f.Label5_3.BackColor, [Is].EqualTo(f.Label6_11.BackColor))
    End Sub
End Class
