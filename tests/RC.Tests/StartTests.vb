''' <summary>
''' Checks start-up and settings persistence. A saved part type is applied when the default main
''' form loads, and saving one setting keeps another that was only read. A form from MainForm is
''' disposed once it is closed. No teardown is inherited here, so each test closes its own form.
''' </summary>
<TestFixture>
Public Class StartTests

    <Test>
    Public Sub MainFormLoadsWithSavedPartType()
        ' Part type 3 is saved before loading, and the flag is set as MainForm does.
        RC.My.MySettings.Default.SelectDetal = "3"
        RC.ModCommon.RC_Load = True
        Dim f = RC.My.MyProject.Forms.frmRC
        f.Show()
        Application.DoEvents()
        Assert.That(f.LstTipDet.SelectedIndex, [Is].EqualTo(3))
        Assert.That(f.GroupBox1.Text, [Is].EqualTo("Тип детали: R 6 меток"))
        f.Close()
    End Sub

    <Test>
    Public Sub SavedSettingsComeBackWithReadOnesKept()
        ' As at the first start, nothing has been saved yet.
        For Each file In IO.Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", IO.SearchOption.AllDirectories)
            ' Deleting every user.config makes SelectSMD come from its default.
            IO.File.Delete(file)
        Next
        Dim s As New RC.My.MySettings
        Dim smd = s.SelectSMD
        s.SelectDetal = "4"
        s.Save()
        Dim again As New RC.My.MySettings
        Assert.That(again.SelectDetal, [Is].EqualTo("4"))
        ' SelectSMD is only read, yet it must survive the Save.
        Assert.That(again.SelectSMD, [Is].EqualTo(smd))
    End Sub

    <Test>
    Public Sub ClosingTheMainFormReturns()
        Dim f = MainForm(1)
        f.Close()
        Assert.That(f.IsDisposed, [Is].True)
    End Sub
End Class
