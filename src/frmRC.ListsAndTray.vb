' Turns the choices in the multiplier (cboMno), tolerance (cboDopusk) and voltage (cboUc)
' drop-downs into calls to the matching Label6_N click handler, then recomputes the output with
' RezultV. The mapping depends on the shared selDetal value, and for cboDopusk also on ChkGost.
' Each GotFocus handler rebuilds its list just before the user opens it, so the item strings added
' there must match the Select Case strings in the matching SelectedIndexChanged handler character
' for character, including the decimal comma. The rest of the file handles the tray icon and menu:
' the mode radio buttons, hiding the form when it is minimized, and toggling the About and FrmProg
' forms.
Partial Public Class frmRC

    Private Sub cboMno_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMno.SelectedIndexChanged
        ' Any runtime error jumps to err_Click at the end, so the handler returns silently without
        ' calling RezultV.
        On Error GoTo err_Click
        ' Exits when no item is selected, for example right after the list has been cleared.
        If cboMno.SelectedItem = Nothing Then : Exit Sub : End If
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboMno.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        Refresh()
        ' selItem is a form-level field that every list handler overwrites; the text is matched
        ' exactly, so "0,1" with a comma is not the same as "0.1".
        selItem = cboMno.SelectedItem
        ' For these selDetal values each position in the exponent series maps straight onto the
        ' handler of the same index: "1" goes to Label6_0, "10^9" to Label6_9, and the blank entry
        ' to Label6_10.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 5 Or selDetal = 7 Or selDetal = 8 Or selDetal = 9 Then

            Select Case selItem
                Case "1" : Call Label6_0_Click(sender, e)
                Case "10" : Call Label6_1_Click(sender, e)
                Case "100" : Call Label6_2_Click(sender, e)
                Case "1000" : Call Label6_3_Click(sender, e)
                Case "10^4" : Call Label6_4_Click(sender, e)
                Case "10^5" : Call Label6_5_Click(sender, e)
                Case "10^6" : Call Label6_6_Click(sender, e)
                Case "10^7" : Call Label6_7_Click(sender, e)
                Case "10^8" : Call Label6_8_Click(sender, e)
                Case "10^9" : Call Label6_9_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
                Case "0,1"
                    Call Label6_11_Click(sender, e)
                    ' For selDetal 5 or 7 both handlers run in this order, Label6_11 and then
                    ' Label6_9, so anything the second call sets comes after the first.
                    If selDetal = 5 Or selDetal = 7 Then : Call Label6_9_Click(sender, e) : End If
                Case "0,01"
                    Call Label6_12_Click(sender, e)
                    If selDetal = 5 Or selDetal = 7 Then : Call Label6_8_Click(sender, e) : End If
            End Select
        End If

        ' selDetal 4 accepts only the short series up to "10^4", and here "0,1" goes to Label6_12
        ' rather than Label6_11.
        If selDetal = 4 Then
            Select Case selItem
                Case "1" : Call Label6_0_Click(sender, e)
                Case "10" : Call Label6_1_Click(sender, e)
                Case "100" : Call Label6_2_Click(sender, e)
                Case "1000" : Call Label6_3_Click(sender, e)
                Case "10^4" : Call Label6_4_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
                Case "0,1" : Call Label6_12_Click(sender, e)
            End Select
        End If

        ' For selDetal 6 the mapping is shifted: "10^6" to "10^13" reach Label6_0 to Label6_7,
        ' while "10^4" and "10^5" reach Label6_8 and Label6_9. The same string "10^4" that calls
        ' Label6_4 in the other groups calls Label6_8 here.
        If selDetal = 6 Then
            Select Case selItem
                Case "10^6" : Call Label6_0_Click(sender, e)
                Case "10^7" : Call Label6_1_Click(sender, e)
                Case "10^8" : Call Label6_2_Click(sender, e)
                Case "10^9" : Call Label6_3_Click(sender, e)
                Case "10^10" : Call Label6_4_Click(sender, e)
                Case "10^11" : Call Label6_5_Click(sender, e)
                Case "10^12" : Call Label6_6_Click(sender, e)
                Case "10^13" : Call Label6_7_Click(sender, e)
                Case "10^4" : Call Label6_8_Click(sender, e)
                Case "10^5" : Call Label6_9_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
            End Select
        End If

        ' Runs even when selDetal matches no group or the item matches no case, so the result is
        ' always recomputed after a successful selection.
        RezultV()
err_Click:
    End Sub
    ''' <summary>
    ''' Clears the list first so that repeated focus events do not add duplicate items; the button
    ''' clicks below run before any items are added.
    ''' </summary>
    Private Sub cboDopusk_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDopusk.GotFocus
        cboDopusk.Items.Clear()
        If selDetal = 6 Then : Cmd3.PerformClick() : End If
        If selDetal = 1 Or selDetal = 4 Or selDetal = 7 Or selDetal = 8 Then : Cmd4.PerformClick() : End If
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then : Cmd5.PerformClick() : End If
        ' With ChkGost unchecked, selDetal 1, 2, 3, 8 and 9 get the full list of twelve items.
        ' With it checked they get the shorter subsets below, and selDetal 2, 3 and 9 share one
        ' subset.
        If ChkGost.Checked = False Then

            If selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 8 Or selDetal = 9 Then

                ' The order matters: item positions 0 to 8 correspond to Label6_0 to Label6_8 in
                ' cboDopusk_SelectedIndexChanged, and " ", "5%" and "10%" correspond to Label6_10,
                ' Label6_11 and Label6_12.
                cboDopusk.Items.Add("0,005%")
                cboDopusk.Items.Add("1%")
                cboDopusk.Items.Add("2%")
                cboDopusk.Items.Add("0,01%")
                cboDopusk.Items.Add("0,02%")
                cboDopusk.Items.Add("0,5%")
                cboDopusk.Items.Add("0,25%")
                cboDopusk.Items.Add("0,1%")
                cboDopusk.Items.Add("0,05%")
                cboDopusk.Items.Add(" ")
                cboDopusk.Items.Add("5%")
                cboDopusk.Items.Add("10%")
            End If
        Else

            If selDetal = 1 Then
                cboDopusk.Items.Add(" ")
                cboDopusk.Items.Add("5%")
                cboDopusk.Items.Add("10%")
            End If

            If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                cboDopusk.Items.Add("1%")
                cboDopusk.Items.Add("2%")
                cboDopusk.Items.Add(" ")
                cboDopusk.Items.Add("0,5%")
                cboDopusk.Items.Add("0,25%")
                cboDopusk.Items.Add("0,1%")
            End If

            If selDetal = 8 Then
                cboDopusk.Items.Add(" ")
                cboDopusk.Items.Add("5%")
                cboDopusk.Items.Add("10%")
            End If
        End If
        ' Added whatever the ChkGost state. For selDetal 7 this list is added after any
        ' GOST-dependent items, although none of the branches above add items for 7.
        If selDetal = 6 Or selDetal = 7 Then
            cboDopusk.Items.Add("20%")
            cboDopusk.Items.Add("-20...+50%")
            cboDopusk.Items.Add("-20...+80%")
            cboDopusk.Items.Add("10%")
            cboDopusk.Items.Add(" ")
        End If

        ' selDetal 4 always ends with this list of its own, whatever ChkGost is set to, because it
        ' clears the items before adding.
        If selDetal = 4 Then
            cboDopusk.Items.Clear()
            cboDopusk.Items.Add("1%")
            cboDopusk.Items.Add("2%")
            cboDopusk.Items.Add("3%")
            cboDopusk.Items.Add("4%")
            cboDopusk.Items.Add("0,1%")
            cboDopusk.Items.Add("0,05%")
            cboDopusk.Items.Add(" ")
            cboDopusk.Items.Add("5%")
            cboDopusk.Items.Add("10%")
        End If

    End Sub

    Private Sub cboDopusk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDopusk.SelectedIndexChanged
        ' Unlike cboMno there is no check for an empty selection; a null selItem matches no case
        ' and RezultV still runs.
        On Error GoTo err_Click2
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        Refresh()
        selItem = cboDopusk.SelectedItem
        ' Example: "0,05%" reaches Label6_8 in this group and in the selDetal 4 group, while "1%"
        ' reaches Label6_1 in both.
        If selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 8 Or selDetal = 9 Then
            Select Case selItem
                Case "0,005%" : Call Label6_0_Click(sender, e)
                Case "1%" : Call Label6_1_Click(sender, e)
                Case "2%" : Call Label6_2_Click(sender, e)
                Case "0,01%" : Call Label6_3_Click(sender, e)
                Case "0,02%" : Call Label6_4_Click(sender, e)
                Case "0,5%" : Call Label6_5_Click(sender, e)
                Case "0,25%" : Call Label6_6_Click(sender, e)
                Case "0,1%" : Call Label6_7_Click(sender, e)
                Case "0,05%" : Call Label6_8_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
                Case "5%" : Call Label6_11_Click(sender, e)
                Case "10%" : Call Label6_12_Click(sender, e)
            End Select
        End If

        If selDetal = 4 Then
            Select Case selItem
                Case "1%" : Call Label6_1_Click(sender, e)
                Case "2%" : Call Label6_2_Click(sender, e)
                Case "3%" : Call Label6_3_Click(sender, e)
                Case "4%" : Call Label6_4_Click(sender, e)
                Case "0,1%" : Call Label6_7_Click(sender, e)
                Case "0,05%" : Call Label6_8_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
                Case "5%" : Call Label6_11_Click(sender, e)
                Case "10%" : Call Label6_12_Click(sender, e)
            End Select
        End If

        ' In this group "10%" calls Label6_9, whereas in the groups above it calls Label6_12, so
        ' the same text leads to different handlers depending on selDetal.
        If selDetal = 6 Or selDetal = 7 Then
            Select Case selItem
                Case "20%" : Call Label6_0_Click(sender, e)
                Case "-20...+50%" : Call Label6_7_Click(sender, e)
                Case "-20...+80%" : Call Label6_8_Click(sender, e)
                Case "10%" : Call Label6_9_Click(sender, e)
                Case " " : Call Label6_10_Click(sender, e)
            End Select
        End If

        RezultV()
        ' Leaves before the error label, so only a runtime error ends up at err_Click2.
        Exit Sub

err_Click2:
    End Sub

    Private Sub RButNomPoMark_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButNomPoMark.CheckedChanged
        ' CheckedChanged also fires while RC_Load is True and when a button is unchecked; both
        ' cases are ignored, and only the newly checked button acts.
        If RC_Load Then Exit Sub
        If RButNomPoMark.Checked Then
            Call Nom_Mark()
        End If
    End Sub

    Private Sub RButNomPoMark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButNomPoMark.Click
        ' Clicking forces the button checked, which raises CheckedChanged and therefore runs
        ' Nom_Mark.
        If Not RButNomPoMark.Checked Then RButNomPoMark.Checked = True
    End Sub

    Private Sub RButMarkPoNom_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButMarkPoNom.CheckedChanged
        If RC_Load Then Exit Sub
        If RButMarkPoNom.Checked Then
            ' Order: Mark_Nom and NomVid run first, then the result text is cleared, the LstTipDet
            ' entry at index selDetal is selected again, and Clean runs last. selDetal must lie
            ' within LstTipDet's item range, or setting SelectedIndex throws, and nothing here
            ' catches it.
            Call Mark_Nom()
            Call NomVid()
            TxtRezult.Text = ""
            LstTipDet.SelectedIndex = selDetal
            Call Clean()
        End If
    End Sub

    Private Sub RButMarkPoNom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RButMarkPoNom.Click
        If Not RButMarkPoNom.Checked Then RButMarkPoNom.Checked = True
    End Sub

    ''' <summary>
    ''' The voltage list is the same for every selDetal value; only the button click that comes
    ''' before it varies.
    ''' </summary>
    Private Sub cboUc_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUc.GotFocus
        cboUc.Items.Clear()
        If selDetal = 5 Then : Cmd3.PerformClick() : End If
        If selDetal = 6 Then : Cmd4.PerformClick() : End If
        If selDetal = 7 Then : Cmd1.PerformClick() : End If
        ' Thirteen items whose positions 0 to 12 map one-to-one onto Label6_0 to Label6_12 in
        ' cboUc_SelectedIndexChanged; "63 В" at position 9 goes to Label6_9.
        cboUc.Items.Add("4 В")
        cboUc.Items.Add("6,3 В")
        cboUc.Items.Add("10 В")
        cboUc.Items.Add("16 В")
        cboUc.Items.Add("40 В")
        cboUc.Items.Add("25 или 20 В")
        cboUc.Items.Add("32 или 30 В")
        cboUc.Items.Add("50 В")
        cboUc.Items.Add("3,2 В")
        cboUc.Items.Add("63 В")
        cboUc.Items.Add(" ")
        cboUc.Items.Add("1,6 В")
        cboUc.Items.Add("2,5 В")
        cboUc.Refresh()
    End Sub

    Private Sub cboUc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUc.SelectedIndexChanged
        On Error GoTo err_Click2
        If cboUc.SelectedItem = Nothing Then : Exit Sub : End If
        ' These clicks run before selItem is read and before the handler chosen below, so whatever
        ' they set is already in place when that handler runs.
        If selDetal = 5 Then : Cmd4.PerformClick() : End If
        If selDetal = 8 Then : Cmd5.PerformClick() : End If
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Refresh()
        Refresh()
        selItem = cboUc.SelectedItem
        Select Case selItem
            Case "4 В" : Call Label6_0_Click(sender, e)
            Case "6,3 В" : Call Label6_1_Click(sender, e)
            Case "10 В" : Call Label6_2_Click(sender, e)
            Case "16 В" : Call Label6_3_Click(sender, e)
            Case "40 В" : Call Label6_4_Click(sender, e)
            Case "25 или 20 В" : Call Label6_5_Click(sender, e)
            Case "32 или 30 В" : Call Label6_6_Click(sender, e)
            Case "50 В" : Call Label6_7_Click(sender, e)
            Case "3,2 В" : Call Label6_8_Click(sender, e)
            Case "63 В"
                Call Label6_9_Click(sender, e)
            Case " " : Call Label6_10_Click(sender, e)
            Case "1,6 В" : Call Label6_11_Click(sender, e)
            Case "2,5 В" : Call Label6_12_Click(sender, e)
        End Select
        RezultV()
        Exit Sub

err_Click2:
    End Sub
    Private Sub ВыходToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ВыходToolStripMenuItem1.Click
        ' Settings are saved before Application.Exit closes all the forms.
        My.Settings.Save()
        Application.Exit()
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' The checkmark reflects visibility before the left-click toggle below runs.
        If Not Visible Then
            ГлавноеОкноToolStripMenuItem.Checked = False
        Else
            ГлавноеОкноToolStripMenuItem.Checked = True
        End If
        ' A left click toggles the form. When the form is shown again its WindowState is set to
        ' Normal, because frmRC_Resize hides it on minimize.
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If Me.Visible = False Then
                Me.Visible = True
                WindowState = FormWindowState.Normal
            Else
                Me.Visible = False
            End If
        End If
    End Sub

    Private Sub ОПрограммеToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ОПрограммеToolStripMenuItem1.Click
        ' abo is cleared before the About form is shown or hidden. The same menu item either opens
        ' the default FrmAbout instance or hides it.
        abo = False
        If Not My.Forms.FrmAbout.Visible Then
            My.Forms.FrmAbout.Show()
        Else
            My.Forms.FrmAbout.Visible = False
        End If
    End Sub
    Private Sub СправкаRCToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles СправкаRCToolStripMenuItem.Click
        ' Opens the help file named by HelpProvider1.HelpNamespace, with this form as its parent.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
    Private Sub ДомашняяСтраницаToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ДомашняяСтраницаToolStripMenuItem.Click
        ' Process.Start passes the web address to the system's default handler.
        System.Diagnostics.Process.Start("http://www.vendor.example/rus/")
    End Sub

    Private Sub frmRC_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimizing is turned into hiding. The state goes back to Normal first, so that when the
        ' tray icon shows the form again it appears at its normal size.
        If WindowState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Normal
            Visible = False
        End If
    End Sub

    Private Sub ГлавноеОкноToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ГлавноеОкноToolStripMenuItem.Click
        ' Toggles visibility and keeps the menu checkmark in step with it.
        If Visible Then
            Visible = False
            ГлавноеОкноToolStripMenuItem.Checked = False
        Else
            Visible = True
            ГлавноеОкноToolStripMenuItem.Checked = True
        End If
    End Sub
    Private Sub НашиПрограммыToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles НашиПрограммыToolStripMenuItem.Click
        ' Toggles the default FrmProg instance through its Visible property instead of closing it.
        If Not My.Forms.FrmProg.Visible Then
            My.Forms.FrmProg.Visible = True
        Else
            My.Forms.FrmProg.Visible = False
        End If
    End Sub
End Class
