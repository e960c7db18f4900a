''' <summary>
''' Drives the forms as a user does: clicks and keys go through the controls' own events.
''' </summary>
Module Ui

    Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types one character into a control and returns the character that reaches it.
    ''' </summary>
    Function KeyPress(ByVal c As Control, ByVal key As Char) As Char
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
        Return e.KeyChar
    End Function

    Function MainForm(ByVal partType As Integer) As RC.frmRC
        ' As at the program's start: the form is being loaded until its Load ends.
        RC.ModCommon.RC_Load = True
        Dim f As New RC.frmRC
        f.Show()
        Application.DoEvents()
        f.LstTipDet.SelectedIndex = partType
        Return f
    End Function

    ''' <summary>
    ''' Chooses the colour of each band in turn: a band button, then a colour label.
    ''' </summary>
    Sub Bands(ByVal f As RC.frmRC, ByVal ParamArray buttonsAndColours() As Control)
        For i = 0 To buttonsAndColours.Length - 1 Step 2
            CType(buttonsAndColours(i), Button).PerformClick()
            Click(buttonsAndColours(i + 1))
        Next
    End Sub

    ''' <summary>
    ''' Picks an item in a list as a user does: the list gets the focus, then the item is chosen.
    ''' </summary>
    Sub Pick(ByVal list As ComboBox, ByVal item As String)
        list.Focus()
        Application.DoEvents()
        list.SelectedItem = item
        Application.DoEvents()
    End Sub

    Function Items(ByVal list As ComboBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(i) CStr(i)).ToArray()
    End Function

    ''' <summary>
    ''' Runs an action that may open a message box, closes the box as a user would and returns
    ''' its caption, or Nothing when none appeared.
    ''' </summary>
    Function MessageBoxCaption(ByVal action As Action) As String
        Dim caption As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(frm) frm.Modal).ToArray()
                                   caption = dialog.Text
                                   dialog.Close()
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return caption
    End Function
End Module

''' <summary>
''' Fixtures that drive one main window per test; the window and the About window go away after.
''' </summary>
Public MustInherit Class MainFormTests

    Protected f As RC.frmRC

    <TearDown>
    Public Sub CloseForms()
        RC.My.MyProject.Forms.FrmAbout.Visible = False
        If f IsNot Nothing Then f.Dispose()
        f = Nothing
    End Sub
End Class
