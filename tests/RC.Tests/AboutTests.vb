''' <summary>
''' Checks the About window the main form shares for two uses: the same default form instance shows
''' either the program description or an error text, depending on what opened it. Each test opens a
''' fresh main form for part type 1. Each test ends by hiding the About window and disposing the
''' main form, so the next test starts with the window hidden.
''' </summary>
<TestFixture>
Public Class AboutTests

    Private f As RC.frmRC
    Private about As RC.FrmAbout

    <SetUp>
    Public Sub OpenMainForm()
        f = MainForm(1)
        about = RC.My.MyProject.Forms.FrmAbout
    End Sub

    <TearDown>
    Public Sub CloseForms()
        ' The window is hidden rather than disposed, so the next setup gets the same default
        ' instance back in an invisible state.
        about.Visible = False
        f.Dispose()
    End Sub

    <Test>
    Public Sub AboutMenuShowsAboutTextAndHidesItAgain()
        f.ОПрограммеToolStripMenuItem.PerformClick()
        Assert.That(about.Visible, [Is].True)
        Assert.That(about.Text, [Is].EqualTo("О программе"))
        StringAssert.StartsWith("RC-color" & vbCrLf & "Версия 1.0.0.0", about.TextBoxDescription.Text)
        StringAssert.Contains("Определение номинала", about.TextBoxDescription.Text)
        f.ОПрограммеToolStripMenuItem.PerformClick()
        Assert.That(about.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub MismatchShowsErrorThenAboutShowsAboutAgain()
        ' Colour labels 4, 8, 2 and 11 form a combination that R rejects, so the same window opens
        ' as an error dialog instead of the description.
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_8, f.Cmd3, f.Label6_2, f.Cmd4, f.Label6_11)
        f.CmdR.PerformClick()
        Assert.That(about.Visible, [Is].True)
        Assert.That(about.Text, [Is].EqualTo("Ошибка"))
        StringAssert.Contains("не соответствует указанному цвету 4-й метки", about.TextBoxDescription.Text)
        StringAssert.Contains("Проверка результата: предлагается изменить цвета", f.TxtStatus.Text)
        about.OKButton.PerformClick()
        Assert.That(about.Visible, [Is].False)
        f.ОПрограммеToolStripMenuItem1.PerformClick()
        Assert.That(about.Text, [Is].EqualTo("О программе"))
        StringAssert.StartsWith("RC-color", about.TextBoxDescription.Text)
    End Sub
End Class
