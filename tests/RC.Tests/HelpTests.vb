''' <summary>
''' Checks that both F1 and the P button start the help viewer on the .chm file that sits next to
''' the application assembly. Setup first creates a temporary log and names it in the
''' HELP_VIEWER_LOG environment variable. It does this before opening the form, and the tests then
''' read the opened file path from the log's first line.
''' </summary>
<TestFixture>
Public Class HelpTests
    Inherits MainFormTests

    Private log As String

    <SetUp>
    Public Sub OpenMainForm()
        log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("HELP_VIEWER_LOG", log)
        f = MainForm(1)
    End Sub

    <TearDown>
    Public Sub DeleteLog()
        IO.File.Delete(log)
    End Sub

    ''' <summary>
    ''' The help file the viewer stand-in opened; it is run in the background, so this waits.
    ''' </summary>
    Private Function OpenedHelpFile() As String
        ' Polls up to 50 times at 100 ms, so it waits about 5 seconds in all. It returns an empty
        ' string if nothing was written in that time.
        For i = 1 To 50
            If IO.File.ReadAllText(log) <> "" Then Return IO.File.ReadAllLines(log)(0)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    Private Shared ReadOnly Placed As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(RC.frmRC).Assembly.Location), "RC-color.chm")

    <Test>
    Public Sub F1OpensTheHelpFile()
        ' OnKeyDown is protected on Control, so it is called through reflection to deliver F1 as
        ' though the key were pressed.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {New KeyEventArgs(Keys.F1)})
        Assert.That(OpenedHelpFile(), [Is].EqualTo(Placed))
    End Sub

    <Test>
    Public Sub PButtonOpensTheHelpFile()
        f.BtnP.PerformClick()
        Assert.That(OpenedHelpFile(), [Is].EqualTo(Placed))
    End Sub
End Class
