''' <summary>
''' Checks the main form's windows, menus and tray. These are the program list window, the
''' always-on-top item, hiding to the tray on minimize and toggling from tray clicks or the tray
''' menu, and exiting from either menu. Each test opens its own main form, and the inherited
''' teardown disposes it. The minimize test starts an openbox window manager, polls until the form
''' hides and kills the manager afterward. Exit tests read SelectDetal back through a fresh
''' MySettings to prove the part type was saved.
''' </summary>
<TestFixture>
Public Class WindowsTests
    Inherits MainFormTests

    <Test>
    Public Sub ProgramListShowsItsButtonTextAndHides()
        f = MainForm(1)
        Dim programs = RC.My.MyProject.Forms.FrmProg
        ' The same menu item shows the program list on its first click and hides it on its second.
        f.НашиПрограммыToolStripMenuItem.PerformClick()
        Assert.That(programs.Visible, [Is].True)
        Assert.That(programs.Button1.Text, [Is].EqualTo("Подробнее о Transistors..."))
        StringAssert.StartsWith("Программа Transistors", programs.TextBox1.Text)
        ' The button text follows the selected tab.
        programs.TabControl1.SelectedTab = programs.TabOhran
        Assert.That(programs.Button1.Text, [Is].EqualTo("Подробнее о HG..."))
        f.НашиПрограммыToolStripMenuItem.PerformClick()
        Assert.That(programs.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AlwaysOnTopToggles()
        f = MainForm(1)
        ' The starting state is recorded rather than assumed.
        Dim wasOn = f.mnuPoverh.Checked
        f.mnuPoverh.PerformClick()
        Assert.That({f.mnuPoverh.Checked, f.TopMost}, [Is].EqualTo({Not wasOn, Not wasOn}))
        f.mnuPoverh.PerformClick()
        Assert.That({f.mnuPoverh.Checked, f.TopMost}, [Is].EqualTo({wasOn, wasOn}))
    End Sub

    Private Sub TrayClick(ByVal button As MouseButtons)
        ' NotifyIcon is a component, not a control, so its protected OnMouseClick is invoked
        ' directly.
        GetType(NotifyIcon).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.NotifyIcon1, New Object() {New MouseEventArgs(button, 1, 0, 0, 0)})
    End Sub

    <Test>
    Public Sub MinimizingHidesToTrayAndTrayClicksShowAndHide()
        ' Without a window manager an X window does not minimize.
        Using wm = Process.Start("openbox")
            Try
                f = MainForm(1)
                ' Up to 100 rounds of 100 ms, about ten seconds, ending once the form has hidden
                ' itself.
                For i = 0 To 99
                    If Not f.Visible Then Exit For
                    ' Asked again each second, until the window manager has started.
                    If i Mod 10 = 0 Then f.WindowState = FormWindowState.Minimized
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Next
                Assert.That(f.Visible, [Is].False)
            Finally
                ' Killed in Finally, so the window manager stops even when the wait fails.
                wm.Kill()
            End Try
        End Using
        ' A right click leaves the window hidden and the tray item unchecked.
        TrayClick(MouseButtons.Right)
        Assert.That({f.Visible, f.ГлавноеОкноToolStripMenuItem.Checked}, [Is].EqualTo({False, False}))
        ' A left click shows the window in normal state, and a second left click hides it again.
        TrayClick(MouseButtons.Left)
        Assert.That({f.Visible, f.WindowState = FormWindowState.Normal}, [Is].EqualTo({True, True}))
        TrayClick(MouseButtons.Left)
        Assert.That(f.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub TrayMainWindowItemTogglesWithItsCheck()
        f = MainForm(1)
        f.ГлавноеОкноToolStripMenuItem.PerformClick()
        Assert.That({f.Visible, f.ГлавноеОкноToolStripMenuItem.Checked}, [Is].EqualTo({False, False}))
        f.ГлавноеОкноToolStripMenuItem.PerformClick()
        Assert.That({f.Visible, f.ГлавноеОкноToolStripMenuItem.Checked}, [Is].EqualTo({True, True}))
    End Sub

    <Test>
    Public Sub ExitFromMenuOrTraySavesAndQuits()
        f = MainForm(3)
        f.ВыходToolStripMenuItem.PerformClick()
        Assert.That(f.IsDisposed, [Is].True)
        ' Each exit route saves the current part type before quitting.
        Assert.That(New RC.My.MySettings().SelectDetal, [Is].EqualTo("3"))
        f = MainForm(4)
        f.ВыходToolStripMenuItem1.PerformClick()
        Assert.That(f.IsDisposed, [Is].True)
        Assert.That(New RC.My.MySettings().SelectDetal, [Is].EqualTo("4"))
    End Sub
End Class
