' Turns colour-band digits into component values for the form and shows them with their tolerance
' range. The PoiskR5_ routines search a table string of three-digit nominals for entries that fit
' the known band digits (Cifr1, Cifr2, Cifr3). For each hit they set R from the nominal times the
' multiplier Mno and call msgRezult, which appends the formatted value, tolerance and range to
' TxtR. These routines share their state through the form-level fields rather than through
' parameters, so Cifr1–Cifr3, Mno, MnoNet, Dopusk, U, tks and selDetal must be set before a search
' runs.
Partial Public Class frmRC

    ''' <summary>
    ''' Shared working state for the searches and msgRezult. MyPos is the current InStr position in
    ''' the table, and R is the value being formatted, which msgRezult rescales to kΩ or MΩ. drob
    ''' holds the culture's decimal separator, and edIzm holds the unit last written, which is
    ''' reused for the range line.
    ''' </summary>
    Dim MyPos As Integer, n As Integer, Cifr1, Cifr2, Cifr3, Cifr4, Mno As Object, MnoNet As Boolean, U, R, Rezult, d$, Cv, drob, edIzm$, tks$
    ''' <summary>
    ''' Error text shown in FrmAbout when the first search for the known digits finds no nominal in
    ''' the table.
    ''' </summary>
    Const Msg5 As String = " Проверка результата: каждой группе допуска (метка 5) согласно ГОСТ 2825-67 соответствуют только вполне определённые номиналы резисторов, сведённые в таблицу, находящуюся в памяти программы. Проверка номинала, полученного в результате вычислений по указанным Вами меткам, показала, что он не соответствует указанному цвету 5-й метки." + vbCrLf +
    "* Возможно, что цвета какой-то метки были указаны не правильно или неверно было выбрано начало отсчёта - метка 1." + vbCrLf +
    "* Попробуйте внимательнее рассмотреть цвета меток на детали и повторить попытку."
    ''' <summary>
    ''' Status text shown when no matching nominal is found, either at once or after a scan that
    ''' wrote nothing to TxtR.
    ''' </summary>
    Const Msg5_Poisk As String = vbCrLf + "Проверка результата: номиналов, соответствующих указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить попытку вычисления."

    Private Sub frmRC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
        ' The form is returned to Normal before the application exits, so it does not close while
        ' minimized.
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Normal
        ' Mono's Application.Exit raises FormClosing on this form again; exiting once more from
        ' there would recurse until the stack overflows.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub
    Private Sub frmRC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
    Private Sub frmRC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' RC_Load stays True for the whole setup below and is cleared only at the end, after the
        ' list selections are restored.
        RC_Load = True
        Call Clean()
        Me.Size = New Point(579, 470)
        GroupBox7.Size = New Point(171, 394)
        PanelC.Location = New Point(6, 19)
        PanelR.Location = New Point(6, 19)
        PanelCe.Location = New Point(6, 19)
        PanelRSMD.Location = New Point(6, 19)
        GrpSMDKodMark.Top = PanelRSMD.Top + PanelRSMD.Height + 5
        PanelCe.Size = New Point(158, 335)
        d = ""
        ' Formats 1.1 with the current culture and takes its second character, which is "." or ","
        ' depending on the locale; msgRezult uses it to parse tolerances.
        drob = Mid(Format(1.1, "General Number"), 2, 1)
        If mnuPoverh.Checked = True Then Me.BringToFront() Else Me.SendToBack()
        Cmd1.PerformClick()
        If mnuPoverh.Checked = True Then Me.TopMost = True Else Me.TopMost = False
        ' Minimizing and then restoring the window forces a normal window state after the earlier
        ' sizing and z-order changes.
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Normal
        Me.Visible = True
        ' The help file path is built from the process's current directory, not from the folder
        ' the program was started from.
        HelpProvider1.HelpNamespace = My.Computer.FileSystem.CurrentDirectory & "\RC-color.chm"
        ' Saved list positions are read back from label text; CInt raises an error if that text is
        ' not numeric.
        selDetal = CInt(LblListIdx.Text)
        LstTipDet.SelectedIndex = selDetal
        selSMD = CInt(LblListSMD.Text)
        LstSMD.SelectedIndex = selSMD
        RC_Load = False
    End Sub
    Private Sub mnuPoverh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPoverh.Click
        If mnuPoverh.Checked = True Then mnuPoverh.Checked = False : Me.TopMost = False Else mnuPoverh.Checked = True : Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Handles the case where only the first digit is known. It matches " "&amp;Cifr1, the start of
    ''' a table entry, and reads the three characters after the space. For example, if the table
    ''' holds " 150" and Cifr1 is 1, the match is on the space and Mid returns "150".
    ''' </summary>
    Public Sub PoiskR5_001(ByVal d)
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_001:
            Rezult = Mid(d, MyPos + 1, 3)
            ' When MnoNet is set the multiplier is unknown, so the bare nominal is used and
            ' msgRezult marks it "x10^n".
            If MnoNet = True Then Mno = 1
            R = Rezult * Mno
            Call msgRezult()
            Rezult = " " & Cifr1
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            ' The scan continues from just past this match, and a line break is added only between
            ' hits.
            If MyPos > 0 Then TxtR.Text = TxtR.Text & vbCrLf : GoTo SR5_001
        End If
    End Sub
    ''' <summary>
    ''' Handles the case where only the second digit is known. Cifr2 can match anywhere, so a hit
    ''' counts only if the character two places on is a space, which marks it as the middle digit.
    ''' In " 150 " with Cifr2 = 5, the character at MyPos+2 is a space, so Mid from MyPos-1 gives
    ''' "150".
    ''' </summary>
    Public Sub PoiskR5_010(ByVal d)
        Rezult = Cifr2
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_010:    Rezult = Mid(d, MyPos + 2, 1)
            If Rezult = " " Then
                Rezult = Mid(d, MyPos - 1, 3)
                If MnoNet = True Then Mno = 1
                R = Rezult * Mno
                Call msgRezult()
                TxtR.Text = TxtR.Text & vbCrLf
            End If
            Rezult = Cifr2
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos > 0 Then GoTo SR5_010
            ' No dialog is shown here; an empty TxtR after the scan only sets the status text.
            If TxtR.Text = "" Then TxtStatus.Text = Msg5_Poisk
        End If
    End Sub
    ''' <summary>
    ''' Handles the case where the first two digits are known, matched as a space followed by both
    ''' digits at the start of an entry.
    ''' </summary>
    Public Sub PoiskR5_011(ByVal d)
        Rezult = " " & Cifr1 & Cifr2
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_011:    Rezult = Mid(d, MyPos + 1, 3)
            If MnoNet = True Then Mno = 1
            R = Rezult * Mno
            Call msgRezult()
            Rezult = " " & Cifr1 & Cifr2
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos > 0 Then TxtR.Text = TxtR.Text & vbCrLf : GoTo SR5_011
        End If
    End Sub
    ''' <summary>
    ''' Handles the case where only the third digit is known. Cifr3 followed by a space marks the
    ''' end of an entry, so the nominal starts two characters earlier. For "150 " with Cifr3 = 0,
    ''' Mid(d, MyPos-2, 3) gives "150".
    ''' </summary>
    Public Sub PoiskR5_100(ByVal d)
        Rezult = Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_100:    Rezult = Mid(d, MyPos - 2, 3)
            If MnoNet = True Then Mno = 1
            R = Rezult * Mno
            Call msgRezult()
            Rezult = Cifr3 & " "
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos > 0 Then TxtR.Text = TxtR.Text & vbCrLf : GoTo SR5_100
        End If
    End Sub
    ''' <summary>
    ''' Handles the case where the first and third digits are known. It matches the start of an
    ''' entry and then tests the character three places after the space against Cifr3. Appending ""
    ''' makes the comparison a string comparison.
    ''' </summary>
    Public Sub PoiskR5_101(ByVal d)
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_101:    Rezult = Mid(d, MyPos + 3, 1)
            If Rezult = Cifr3 & "" Then
                Rezult = Mid(d, MyPos + 1, 3)
                If MnoNet = True Then Mno = 1
                R = Rezult * Mno
                Call msgRezult()
                TxtR.Text = TxtR.Text & vbCrLf
            End If
            Rezult = " " & Cifr1
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos > 0 Then GoTo SR5_101
            If TxtR.Text = "" Then TxtStatus.Text = Msg5_Poisk
        End If
    End Sub
    ''' <summary>
    ''' Handles the case where the second and third digits are known, matched at the end of an entry
    ''' so the nominal starts one character earlier.
    ''' </summary>
    Public Sub PoiskR5_110(ByVal d)
        Rezult = Cifr2 & Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True : FrmAbout.Text = "Ошибка" : FrmAbout.TextBoxDescription.Text = Msg5 : FrmAbout.Show()
        Else
SR5_110:    Rezult = Mid(d, MyPos - 1, 3)
            If MnoNet = True Then Mno = 1
            R = Rezult * Mno
            Call msgRezult()
            Rezult = Cifr2 & Cifr3 & " "
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos > 0 Then TxtR.Text = TxtR.Text & vbCrLf : GoTo SR5_110
        End If
    End Sub

    ''' <summary>
    ''' Appends one result to TxtR, in units that depend on selDetal: 5–9 are capacitors in pF, and
    ''' 0–4 are resistors in Ω, kΩ or MΩ. Any runtime error jumps to E and leaves TxtR partly
    ''' written.
    ''' </summary>
    Public Sub msgRezult()
        On Error GoTo E
        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Or selDetal = 8 Or selDetal = 9 Then  'Конденсаторы
            If MnoNet = False Then
                TxtR.Text = TxtR.Text & R
                ' A capacitor value is taken as pF and also shown divided by 1e3 as nF and by 1e6
                ' as µF.
                TxtR.Text = TxtR.Text & ("пФ= " & R / 1000) & "нФ= " & (R / 1000000) & "мкФ"
                edIzm = " пФ "
            Else
                TxtR.Text = TxtR.Text & R
                TxtR.Text = TxtR.Text & "x10^n"
            End If
            TxtR.Text = TxtR.Text & Dopusk
            If selDetal = 8 Or selDetal = 9 Then
                If U = " " Or U = "" Then
                    TxtR.Text = TxtR.Text & U
                Else
                    TxtR.Text = TxtR.Text & "; ТКЕ =" & U
                End If
            Else
                TxtR.Text = TxtR.Text & U
            End If
        End If
        ' The resistor blocks below are tested in order. The kΩ block divides R to below 1000, so
        ' the MΩ test after it fails and each value is printed once. For example, R = 4700 becomes
        ' 4.7 " кОм".
        If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Then  'Резисторы
            If R < 1000 Then
                TxtR.Text = TxtR.Text & R
                If MnoNet = True Then TxtR.Text = TxtR.Text & "x10^n"
                TxtR.Text = TxtR.Text & " Ом "
                edIzm = " Ом "
                TxtR.Text = TxtR.Text & Dopusk
                If selDetal = 3 Then
                    If tks <> "" Then TxtR.Text = TxtR.Text & "; ТКС =" & tks
                End If
            End If
            If R >= 1000 And R < 1000000 Then
                R = R / 1000
                TxtR.Text = TxtR.Text & R
                If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Then TxtR.Text = TxtR.Text & " кОм" : edIzm = " кОм"
                TxtR.Text = TxtR.Text & Dopusk
                If tks <> "" Then TxtR.Text = TxtR.Text & "; ТКС =" & tks
            End If
            If R >= 1000000 Then
                R = R / 1000000
                TxtR.Text = TxtR.Text & R
                If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or selDetal = 4 Then TxtR.Text = TxtR.Text & " МОм " : edIzm = " МОм "
                TxtR.Text = TxtR.Text & Dopusk
                If selDetal = 3 Then
                    If tks <> "" Then TxtR.Text = TxtR.Text & "; ТКС =" & tks
                End If
            End If
        End If
        ' The range line is skipped when the multiplier is unknown or no tolerance is set. It uses
        ' the rescaled R together with edIzm, so the bounds are in the same unit as the printed
        ' value.
        If (MnoNet = False) And (Dopusk <> "") Then
            Dim q, stavka, Rmin, Rmax
            ' The two asymmetric tolerances have fixed text and are handled apart from the
            ' symmetric ones.
            If Dopusk = " -20 +50%" Then
                stavka = (20 * R) / 100
                Rmin = (R - stavka)
                stavka = (50 * R) / 100
                Rmax = (R + stavka)
            ElseIf Dopusk = " -20 +80%" Then
                stavka = (20 * R) / 100
                Rmin = (R - stavka)
                stavka = (80 * R) / 100
                Rmax = (R + stavka)
            Else
                Dim D1%
                D1 = Len(Dopusk)
                ' Drops the first and last characters of Dopusk, the leading space and the "%": "
                ' 5%" gives "5".
                q = Mid(Dopusk, 2, D1 - 2)
                D1 = Len(q)
                ' With a "." culture, a comma in the tolerance is changed to a point so that q * R
                ' converts. For example, q = "0,5" gives M1 = "0." and M2 = "5", so q becomes
                ' "0.5".
                If drob = "." Then
                    MyPos = InStr(1, q, ",", CompareMethod.Text)
                    If MyPos <> 0 Then
                        Dim M1$, M2$
                        M1 = Mid(q, 1, MyPos)
                        Dim D2% = Len(M1)
                        M1 = Mid(M1, 1, D2 - 1) & "."
                        M2 = Mid(q, MyPos + 1, D1 - D2)
                        q = M1 & M2
                    End If
                End If
                ' For a symmetric tolerance, R = 4.7 with q = 5 gives stavka 0.235, so the range
                ' is 4.465 to 4.935.
                stavka = (q * R) / 100
                Rmin = (R - stavka)
                Rmax = (R + stavka)
            End If
            TxtR.Text = TxtR.Text & vbCrLf & "(" & Rmin & " - " & Rmax & ")" & edIzm
        End If
        Exit Sub
E:
    End Sub

    ''' <summary>
    ''' Makes visible the Label6_ label whose index equals Cv, from 0 to 10; any other value changes
    ''' nothing. Labels that are already visible are not hidden here.
    ''' </summary>
    Public Sub SelectC(ByVal Cv)
        Select Case Cv
            Case 0
                Label6_0.Visible = True
            Case 1
                Label6_1.Visible = True
            Case 2
                Label6_2.Visible = True
            Case 3
                Label6_3.Visible = True
            Case 4
                Label6_4.Visible = True
            Case 5
                Label6_5.Visible = True
            Case 6
                Label6_6.Visible = True
            Case 7
                Label6_7.Visible = True
            Case 8
                Label6_8.Visible = True
            Case 9
                Label6_9.Visible = True
            Case 10
                Label6_10.Visible = True
        End Select
    End Sub
End Class
