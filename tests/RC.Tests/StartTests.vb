<TestFixture>
Public Class StartTests

    <Test>
    Public Sub MainFormLoads()
        Dim f = RC.My.MyProject.Forms.frmRC
        f.Show()
        Application.DoEvents()
        Assert.That(f.LstTipDet.SelectedIndex, [Is].EqualTo(CInt(RC.My.MySettings.Default.SelectDetal)))
        Console.WriteLine(Threading.Thread.CurrentThread.CurrentCulture.Name)
        Console.WriteLine(f.TxtStatus.Text)
    End Sub
End Class
