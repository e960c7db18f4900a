' Lets the user choose values from drop-down lists instead of clicking the Label6_* labels
' directly, then recomputes the result. When a list gets focus, it presses one of the Cmd buttons
' chosen by selDetal and copies the first nz characters of each visible Label6_* into its items.
' When the user picks an item, its text is matched back to a label, that label's click handler
' runs, and RezultV reruns RC through CmdR and copies TxtR into TxtRezult. The selDetal value
' decides which button is pressed, how many characters each item gets and which strings are
' matched. The fields nz and selItem are shared by all these handlers.
Partial Public Class frmRC

    ''' <summary>
    ''' Holds the picked item with leading spaces removed. Each SelectedIndexChanged handler sets it
    ''' and reads it only inside its own Select Case.
    ''' </summary>
    Dim selItem As String
    ''' <summary>
    ''' Number of leading label characters copied into each list item. A GotFocus handler sets it
    ''' only for the selDetal values it handles; for any other value the last assigned width is
    ''' used.
    ''' </summary>
    Dim nz As Integer

    ''' <summary>
    ''' Both boxes are emptied before RC runs, so RezultV copies only what this run leaves in TxtR.
    ''' </summary>
    Private Sub CmdR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdR.Click
        TxtStatus.Text = ""
        TxtR.Text = ""
        RC()
    End Sub

    ''' <summary>
    ''' Recomputes and copies TxtR into TxtRezult. When RButNomPoMark is checked it returns at once,
    ''' and TxtRezult keeps its previous text.
    ''' </summary>
    Public Sub RezultV()
        If RButNomPoMark.Checked Then Exit Sub
        ' PerformClick goes through CmdR_Click, so TxtStatus and TxtR are cleared before RC runs.
        CmdR.PerformClick()
        TxtRezult.Text = TxtR.Text
    End Sub

    ''' <summary>
    ''' The item list is rebuilt on every focus, so it always reflects the labels as the pressed
    ''' button leaves them.
    ''' </summary>
    Private Sub cbo1c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo1c.GotFocus
        TxtRezult.Visible = False
        cbo1c.Items.Clear()
        cbo1c.Refresh()
        ' For these selDetal values, Cmd1 prepares the labels and each item is one character long.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Or selDetal = 8 Or selDetal = 9 Then
            Cmd1.PerformClick()
            nz = 1
        End If

        If selDetal = 5 Then
            Cmd1.PerformClick()
            nz = 2
        End If

        ' With selDetal 6, each item is three characters, such as "1,5". With selDetal 7, the list
        ' is built after Cmd2 instead, using two characters.
        If selDetal = 6 Or selDetal = 7 Then
            If selDetal = 6 Then
                Cmd1.PerformClick()
                nz = 3
            Else
                Cmd2.PerformClick()
                nz = 2
            End If

        End If

        ' Items follow label order 0 to 12 and include only visible labels, so the item count and
        ' positions vary. The Select Case in the change handler therefore matches by text, not by
        ' index.
        If Label6_0.Visible = True Then cbo1c.Items.Add(Mid(Label6_0.Text, 1, nz))
        If Label6_1.Visible = True Then cbo1c.Items.Add(Mid(Label6_1.Text, 1, nz))
        If Label6_2.Visible = True Then cbo1c.Items.Add(Mid(Label6_2.Text, 1, nz))
        If Label6_3.Visible = True Then cbo1c.Items.Add(Mid(Label6_3.Text, 1, nz))
        If Label6_4.Visible = True Then cbo1c.Items.Add(Mid(Label6_4.Text, 1, nz))
        If Label6_5.Visible = True Then cbo1c.Items.Add(Mid(Label6_5.Text, 1, nz))
        If Label6_6.Visible = True Then cbo1c.Items.Add(Mid(Label6_6.Text, 1, nz))
        If Label6_7.Visible = True Then cbo1c.Items.Add(Mid(Label6_7.Text, 1, nz))
        If Label6_8.Visible = True Then cbo1c.Items.Add(Mid(Label6_8.Text, 1, nz))
        If Label6_9.Visible = True Then cbo1c.Items.Add(Mid(Label6_9.Text, 1, nz))
        ' Label6_10 adds a single space instead of its own text. After LTrim in the change
        ' handler, that space becomes "" and matches Case "".
        If Label6_10.Visible = True Then cbo1c.Items.Add(" ")
        If Label6_11.Visible = True Then cbo1c.Items.Add(Mid(Label6_11.Text, 1, nz))
        If Label6_12.Visible = True Then cbo1c.Items.Add(Mid(Label6_12.Text, 1, nz))
        ' TxtRezult was hidden at the start of the rebuild and is shown again here.
        cbo1c.Visible = True
        ' Each Refresh repaints at once instead of waiting for the message loop.
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Visible = True
        TxtRezult.Refresh()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Maps the picked item text back to its label click, then recomputes the result.
    ''' </summary>
    Private Sub cbo1c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo1c.SelectedIndexChanged
        ' Any runtime error jumps to Exit1 and ends the handler silently, skipping RezultV.
        On Error GoTo Exit1
        ' Returns without recomputing when the event fires with nothing selected.
        If cbo1c.SelectedItem = Nothing Then Exit Sub

        GrpOprMarkPoNom.Refresh()

        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Refresh()
        Me.Refresh()

        ' LTrim turns the space item into "", so it reaches Label6_10_Click.
        selItem = LTrim(cbo1c.SelectedItem)
        ' One-character items "0" to "9" go to Label6_0 through Label6_9.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Or selDetal = 8 Or selDetal = 9 Then
            Select Case selItem
                Case "0"
                    Label6_0_Click(sender, e)
                Case "1"
                    Label6_1_Click(sender, e)
                Case "2"
                    Label6_2_Click(sender, e)
                Case "3"
                    Label6_3_Click(sender, e)
                Case "4"
                    Label6_4_Click(sender, e)
                Case "5"
                    Label6_5_Click(sender, e)
                Case "6"
                    Label6_6_Click(sender, e)
                Case "7"
                    Label6_7_Click(sender, e)
                Case "8"
                    Label6_8_Click(sender, e)
                Case "9"
                    Label6_9_Click(sender, e)
                Case ""
                    Label6_10_Click(sender, e)

            End Select
        End If
        ' Items here are two-character prefixes. For example, if Label6_2 text begins "15", its
        ' item is "15", and picking it runs Label6_2_Click.
        If selDetal = 5 Or selDetal = 7 Then
            Select Case selItem
                Case "10"
                    Label6_0_Click(sender, e)
                Case "12"
                    Label6_1_Click(sender, e)
                Case "15"
                    Label6_2_Click(sender, e)
                Case "18"
                    Label6_3_Click(sender, e)
                Case "22"
                    Label6_4_Click(sender, e)
                Case "27"
                    Label6_5_Click(sender, e)
                Case "33"
                    Label6_6_Click(sender, e)
                Case "39"
                    Label6_7_Click(sender, e)
                Case "47"
                    Label6_8_Click(sender, e)
                Case "56"
                    Label6_9_Click(sender, e)
                Case ""
                    Label6_10_Click(sender, e)
                ' "82" goes to Label6_11 and "68" to Label6_12, following label order rather than
                ' numeric order.
                Case "82"
                    Label6_11_Click(sender, e)
                Case "68"
                    Label6_12_Click(sender, e)
            End Select
        End If
        ' Three-character items contain a comma, such as "2,7" for Label6_5, so they must match
        ' the label text exactly, comma included.
        If selDetal = 6 Then
            Select Case selItem
                Case "1,0"
                    Label6_0_Click(sender, e)
                Case "1,2"
                    Label6_1_Click(sender, e)
                Case "1,5"
                    Label6_2_Click(sender, e)
                Case "1,8"
                    Label6_3_Click(sender, e)
                Case "2,2"
                    Label6_4_Click(sender, e)
                Case "2,7"
                    Label6_5_Click(sender, e)
                Case "3,3"
                    Label6_6_Click(sender, e)
                Case "3,9"
                    Label6_7_Click(sender, e)
                Case "4,7"
                    Label6_8_Click(sender, e)
                Case "5,6"
                    Label6_9_Click(sender, e)
                Case ""
                    Label6_10_Click(sender, e)
                Case "8,2"
                    Label6_11_Click(sender, e)
                Case "6,8"
                    Label6_12_Click(sender, e)
            End Select
        End If

        ' Reached even when the item matched no case. In that event no label click ran, and RC
        ' recomputes from the unchanged state.
        RezultV()

        Exit Sub
Exit1:
    End Sub

    ''' <summary>
    ''' Handles only selDetal 0 to 4, 8 and 9, pressing Cmd2 and using one character. For other
    ''' selDetal values no button is pressed and nz keeps its last width, so the list shows the
    ''' labels as they currently stand.
    ''' </summary>
    Private Sub cbo2c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo2c.GotFocus
        TxtRezult.Visible = False
        cbo2c.Items.Clear()
        cbo2c.Refresh()
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Or selDetal = 8 Or selDetal = 9 Then
            Cmd2.PerformClick()
            nz = 1
        End If

        If Label6_0.Visible = True Then cbo2c.Items.Add(Mid(Label6_0.Text, 1, nz))
        If Label6_1.Visible = True Then cbo2c.Items.Add(Mid(Label6_1.Text, 1, nz))
        If Label6_2.Visible = True Then cbo2c.Items.Add(Mid(Label6_2.Text, 1, nz))
        If Label6_3.Visible = True Then cbo2c.Items.Add(Mid(Label6_3.Text, 1, nz))
        If Label6_4.Visible = True Then cbo2c.Items.Add(Mid(Label6_4.Text, 1, nz))
        If Label6_5.Visible = True Then cbo2c.Items.Add(Mid(Label6_5.Text, 1, nz))
        If Label6_6.Visible = True Then cbo2c.Items.Add(Mid(Label6_6.Text, 1, nz))
        If Label6_7.Visible = True Then cbo2c.Items.Add(Mid(Label6_7.Text, 1, nz))
        If Label6_8.Visible = True Then cbo2c.Items.Add(Mid(Label6_8.Text, 1, nz))
        If Label6_9.Visible = True Then cbo2c.Items.Add(Mid(Label6_9.Text, 1, nz))
        If Label6_10.Visible = True Then cbo2c.Items.Add(" ")
        If Label6_11.Visible = True Then cbo2c.Items.Add(Mid(Label6_11.Text, 1, nz))
        If Label6_12.Visible = True Then cbo2c.Items.Add(Mid(Label6_12.Text, 1, nz))
        cbo2c.Visible = True
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Visible = True
        TxtRezult.Refresh()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Only single-digit items and the blank item are mapped back to labels. For other selDetal
    ''' values a pick just triggers RezultV.
    ''' </summary>
    Private Sub cbo2c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo2c.SelectedIndexChanged
        On Error GoTo Exit1
        If cbo2c.SelectedItem = Nothing Then Exit Sub
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Refresh()
        Me.Refresh()
        selItem = LTrim(cbo2c.SelectedItem)
        ' The same mapping as the first list, applied after Cmd2 prepared the labels.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Or selDetal = 8 Or selDetal = 9 Then
            Select Case selItem
                Case "0"
                    Label6_0_Click(sender, e)
                Case "1"
                    Label6_1_Click(sender, e)
                Case "2"
                    Label6_2_Click(sender, e)
                Case "3"
                    Label6_3_Click(sender, e)
                Case "4"
                    Label6_4_Click(sender, e)
                Case "5"
                    Label6_5_Click(sender, e)
                Case "6"
                    Label6_6_Click(sender, e)
                Case "7"
                    Label6_7_Click(sender, e)
                Case "8"
                    Label6_8_Click(sender, e)
                Case "9"
                    Label6_9_Click(sender, e)
                Case ""
                    Label6_10_Click(sender, e)

            End Select
        End If
        RezultV()

        Exit Sub
Exit1:
    End Sub

    ''' <summary>
    ''' Handles selDetal 2, 3 and 9 with Cmd3 and one-character items. Other values reuse the
    ''' current labels and the last nz.
    ''' </summary>
    Private Sub cbo3c_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo3c.GotFocus
        TxtRezult.Visible = False
        cbo3c.Items.Clear()
        cbo3c.Refresh()
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Cmd3.PerformClick()
            nz = 1
        End If
        If Label6_0.Visible = True Then cbo3c.Items.Add(Mid(Label6_0.Text, 1, nz))
        If Label6_1.Visible = True Then cbo3c.Items.Add(Mid(Label6_1.Text, 1, nz))
        If Label6_2.Visible = True Then cbo3c.Items.Add(Mid(Label6_2.Text, 1, nz))
        If Label6_3.Visible = True Then cbo3c.Items.Add(Mid(Label6_3.Text, 1, nz))
        If Label6_4.Visible = True Then cbo3c.Items.Add(Mid(Label6_4.Text, 1, nz))
        If Label6_5.Visible = True Then cbo3c.Items.Add(Mid(Label6_5.Text, 1, nz))
        If Label6_6.Visible = True Then cbo3c.Items.Add(Mid(Label6_6.Text, 1, nz))
        If Label6_7.Visible = True Then cbo3c.Items.Add(Mid(Label6_7.Text, 1, nz))
        If Label6_8.Visible = True Then cbo3c.Items.Add(Mid(Label6_8.Text, 1, nz))
        If Label6_9.Visible = True Then cbo3c.Items.Add(Mid(Label6_9.Text, 1, nz))
        If Label6_10.Visible = True Then cbo3c.Items.Add(" ")
        If Label6_11.Visible = True Then cbo3c.Items.Add(Mid(Label6_11.Text, 1, nz))
        If Label6_12.Visible = True Then cbo3c.Items.Add(Mid(Label6_12.Text, 1, nz))
        cbo3c.Visible = True
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Visible = True
        TxtRezult.Refresh()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Same pattern as the other lists, restricted to selDetal 2, 3 and 9.
    ''' </summary>
    Private Sub cbo3c_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo3c.SelectedIndexChanged
        On Error GoTo Exit1
        If cbo3c.SelectedItem = Nothing Then Exit Sub
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Refresh()
        Me.Refresh()
        selItem = LTrim(cbo3c.SelectedItem)
        ' Only these selDetal values map the pick back to a label; any other value goes straight
        ' to RezultV.
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Select Case selItem
                Case "0"
                    Label6_0_Click(sender, e)
                Case "1"
                    Label6_1_Click(sender, e)
                Case "2"
                    Label6_2_Click(sender, e)
                Case "3"
                    Label6_3_Click(sender, e)
                Case "4"
                    Label6_4_Click(sender, e)
                Case "5"
                    Label6_5_Click(sender, e)
                Case "6"
                    Label6_6_Click(sender, e)
                Case "7"
                    Label6_7_Click(sender, e)
                Case "8"
                    Label6_8_Click(sender, e)
                Case "9"
                    Label6_9_Click(sender, e)
                Case ""
                    Label6_10_Click(sender, e)
            End Select
        End If
        RezultV()

        Exit Sub
Exit1:
    End Sub


    ''' <summary>
    ''' Fills the multiplier list with fixed strings rather than label text. It first presses Cmd3,
    ''' Cmd4 or Cmd2 according to selDetal.
    ''' </summary>
    Private Sub cboMno_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMno.GotFocus
        TxtRezult.Visible = False
        cboMno.Items.Clear()
        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 7 Or selDetal = 8 Then Cmd3.PerformClick()
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then Cmd4.PerformClick()
        If selDetal = 5 Or selDetal = 6 Then Cmd2.PerformClick()
        cboMno.Refresh()
        ' The general list has 13 entries: powers of ten up to 10^9, a blank entry, then "0,1" and
        ' "0,01".
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Or selDetal = 8 Or selDetal = 9 Then
            cboMno.Items.Add("1")
            cboMno.Items.Add("10")
            cboMno.Items.Add("100")
            cboMno.Items.Add("1000")
            cboMno.Items.Add("10^4")
            cboMno.Items.Add("10^5")
            cboMno.Items.Add("10^6")
            cboMno.Items.Add("10^7")
            cboMno.Items.Add("10^8")
            cboMno.Items.Add("10^9")
            cboMno.Items.Add(" ")
            cboMno.Items.Add("0,1")
            cboMno.Items.Add("0,01")
        End If
        ' selDetal 4 also matched the group above, so those 13 entries are cleared and replaced by
        ' this shorter 7-entry list.
        If selDetal = 4 Then
            cboMno.Items.Clear()
            cboMno.Items.Add("1")
            cboMno.Items.Add("10")
            cboMno.Items.Add("100")
            cboMno.Items.Add("1000")
            cboMno.Items.Add("10^4")
            cboMno.Items.Add(" ")
            cboMno.Items.Add("0,1")
        End If
        ' For selDetal 5 and 7, the list runs up to 10^7, then "0,01" and "0,1", with the blank
        ' entry last.
        If selDetal = 5 Or selDetal = 7 Then
            cboMno.Items.Add("1")
            cboMno.Items.Add("10")
            cboMno.Items.Add("100")
            cboMno.Items.Add("1000")
            cboMno.Items.Add("10^4")
            cboMno.Items.Add("10^5")
            cboMno.Items.Add("10^6")
            cboMno.Items.Add("10^7")
            cboMno.Items.Add("0,01")
            cboMno.Items.Add("0,1")
            cboMno.Items.Add(" ")
        End If
        ' For selDetal 6, the list starts at 10^6 and runs to 10^13, then adds 10^4 and 10^5, with
        ' the blank entry last.
        If selDetal = 6 Then
            cboMno.Items.Add("10^6")
            cboMno.Items.Add("10^7")
            cboMno.Items.Add("10^8")
            cboMno.Items.Add("10^9")
            cboMno.Items.Add("10^10")
            cboMno.Items.Add("10^11")
            cboMno.Items.Add("10^12")
            cboMno.Items.Add("10^13")
            cboMno.Items.Add("10^4")
            cboMno.Items.Add("10^5")
            cboMno.Items.Add(" ")
        End If
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboMno.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        ' TxtRezult was hidden while the list was rebuilt and is shown again here.
        TxtRezult.Visible = True
        TxtRezult.Refresh()
        Me.Refresh()
    End Sub

End Class
