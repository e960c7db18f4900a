' Decodes entered SMD resistor markings and labels their tolerance group. VvodSMD reads the four
' marking combo boxes, as the mode in selSMD directs. msgRezultSMD then looks up the digits of
' mantis in the space-separated series lists and builds the tolerance text in Dopusk. It writes R
' with an Ohm, kOhm or MOhm unit into TxtR when selDetal is 10. Both methods work on form-wide
' fields rather than parameters.
Option Explicit On
Partial Public Class frmRC

    ''' <summary>
    ''' Each list starts and ends with a space, so every entry, the first included, is preceded by a
    ''' space; the lookups below search for a space followed by the digits.
    ''' </summary>
    Const Dop10_R4 = " 10 12 15 18 22 27 33 39 47 56 68 82 "
    Const Dop5_R4 = " 10 11 12 13 15 16 18 20 22 24 27 30 33 36 39 43 47 51 56 62 68 75 82 91 "
    Const Dop2_R4 = " 10 11 12 13 14 15 16 17 18 19 20 21 22 23 24 26 27 28 30 31 33 34 36 38 40 42 44 46 48 51 53 56 59 61 64 68 71 75 78 82 86 90 95 "
    Const Dop1_R4 = " 10 11 12 13 14 15 16 17 18 19 20 21 22 23 24 25 26 27 28 29 30 31 32 33 34 35 36 37 38 39 40 41 42 43 44 45 46 47 48 49 51 52 53 54 56 57 59 60 61 63 64 66 68 69 71 73 75 76 78 80 82 84 86 88 90 93 95 97 "
    'МОЯ Dim & Def *****************************************
    Dim ZnakSMD1 As String
    Dim ZnakSMD2 As String
    Dim ZnakSMD3 As String
    Dim ZnakSMD4 As String
    ''' <summary>
    ''' The four marking fields joined into one string, so VvodSMD can count the 'R' characters
    ''' across all of them.
    ''' </summary>
    Dim ZnakiSMD As String
    Dim mantis As Integer
    ''' <summary>
    ''' Digit count of mantis; it decides between the two-digit table lookups and the three-digit
    ''' lookup.
    ''' </summary>
    Dim Lmant As Integer
    ''' <summary>
    ''' The index chosen in CboSMD3.
    ''' </summary>
    Dim selCboSMD3 As Integer
    ''' <summary>
    ''' The nominal as text in ButMarkPoNomSMD_Click.
    ''' </summary>
    Dim cif As String

    ''' <summary>
    ''' Passes each typed character, with the allowed set of digits and R, to Only_NumberA_F, and
    ''' writes its result back so the combo box receives that character instead.
    ''' </summary>
    Private Sub CboSMD4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSMD4.KeyPress

        e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890R")

    End Sub


    Private Sub CboSMD4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboSMD4.SelectedIndexChanged
        VvodSMD()
    End Sub
    Private Sub VvodSMD()
        ZnakSMD1 = CboSMD1.Text
        ZnakSMD2 = CboSMD2.Text
        ZnakSMD3 = CboSMD3.Text
        ZnakSMD4 = CboSMD4.Text
        ' The second InStr starts one past the first 'R', so any hit means a repeated R.
        ' CompareMethod.Text makes a lowercase r count too.
        If selSMD = 0 Or selSMD = 2 Then
            ZnakiSMD = ZnakSMD1 & ZnakSMD2 & ZnakSMD3 & ZnakSMD4
            MyPos = InStr(1, ZnakiSMD, "R", CompareMethod.Text)
            If MyPos > 0 Then
                MyPos = InStr(MyPos + 1, ZnakiSMD, "R", CompareMethod.Text)
                If MyPos > 0 Then
                    MsgBox("В поле ввода обнаружено более одного знака 'R', что не допустимо.", MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Ошибка")
                    Label8.Text = ""
                End If
            End If
        End If
        ' Mode 1 uses only the first three fields, shown in Label8 as entered, with no 'R' check.
        If selSMD = 1 Then Label8.Text = ZnakSMD1 & ZnakSMD2 & ZnakSMD3
    End Sub
    Public Sub msgRezultSMD()
        ' Label jumps replace structured flow here: ErrorHandler is a plain label reached by GoTo,
        ' while ErrorHandler1 is the real runtime-error target.
        On Error GoTo ErrorHandler1
        ' Whether the mantissa is in the 1%, 10%, 2% and 5% series.
        Dim InDop1, InDop10, InDop2, InDop5 As Boolean
        ' Cleared first, so no tolerance text from an earlier result survives into this one.
        Dopusk = ""
        If selSMD = 1 Then  ' при 1 номиналах
            InDop1 = True
            InDop10 = False
            InDop5 = False
            InDop2 = False
            Dopusk = "(1%)"
        Else
            Lmant = Len(CStr(mantis))
            ' Only two-digit mantissas, or three-digit ones ending in 0, use the two-digit tables.
            ' Example: 470 gives Rezult "47", found in the 10%, 5% and 1% lists but not the 2%
            ' list, so Dopusk becomes "(1% или 5% или 10%)". Lengths 1 or 4 and up fail L1's test
            ' too, leaving Dopusk empty with no notice.
            If Not (Lmant = 2 Or (Lmant = 3 And Mid(CStr(mantis), 3, 1) = "0")) Then GoTo L1 ' при 2 номиналах без последней 0
            Rezult = Mid(CStr(mantis), 1, 2)
            ' ****************************** Это для номинал допуска 10 %
            MyPos = InStr(1, Dop10_R4, " " & Rezult, CompareMethod.Text)
            If MyPos = 0 Then
                InDop10 = False
            Else
                InDop10 = True
            End If
            ' ****************************** Это для номинал допуска 5 %
            MyPos = InStr(1, Dop5_R4, " " & Rezult, CompareMethod.Text)
            If MyPos = 0 Then
                InDop5 = False
            Else
                InDop5 = True
            End If
            ' ****************************** Это для номинал допуска 2 %
            MyPos = InStr(1, Dop2_R4, " " & Rezult, CompareMethod.Text)
            If MyPos = 0 Then
                InDop2 = False
            Else
                InDop2 = True
            End If
            ' ****************************** Это для номинал допуска 1 %

            MyPos = InStr(1, Dop1_R4, " " & Rezult, CompareMethod.Text)
            If MyPos = 0 Then
                InDop1 = False
            Else
                InDop1 = True
            End If

            ' ****************************** Сообщение если ни одного номинала не найдено
            If Not (InDop10 = False And InDop5 = False And InDop2 = False And InDop1 = False) Then GoTo L3
ErrorHandler:
            TxtStatus.Text = "" : abo = True : FrmAbout.Text = "Ошибка"
            FrmAbout.TextBoxDescription.Text = "Проверка результата: номинал не был найден в таблице групп допуска, находящуюся в памяти программы. Поэтому проверьте правильность введённого номинала или, возможно, что-то не было учтено в программе и считайте данный результат вычисления верным."
            FrmAbout.Show()
            Dopusk = ""
            ' Jumps to L2, so the value is still shown, just without a tolerance.
            GoTo L2
L3:
            ' Each of the 15 non-empty flag combinations has its own line, so exactly one assigns
            ' Dopusk. Execution then falls through L1, whose test is false on this path, to L2.
            If InDop1 = False And InDop10 = False And InDop5 = False And InDop2 = True Then Dopusk = "(2%)"
            If InDop1 = False And InDop10 = False And InDop5 = True And InDop2 = False Then Dopusk = "(5%)"
            If InDop1 = False And InDop10 = False And InDop5 = True And InDop2 = True Then Dopusk = "(5% или 2%)"
            If InDop1 = False And InDop10 = True And InDop5 = False And InDop2 = False Then Dopusk = "(10%)"
            If InDop1 = False And InDop10 = True And InDop5 = False And InDop2 = True Then Dopusk = "(10% или 2%)"
            If InDop1 = False And InDop10 = True And InDop5 = True And InDop2 = False Then Dopusk = "(10% или 5%)"
            If InDop1 = False And InDop10 = True And InDop5 = True And InDop2 = True Then Dopusk = "(10% или 5% или 2%)"
            If InDop1 = True And InDop10 = False And InDop5 = False And InDop2 = False Then Dopusk = "(1%)"
            If InDop1 = True And InDop10 = False And InDop5 = False And InDop2 = True Then Dopusk = "(1% или 2%)"
            If InDop1 = True And InDop10 = False And InDop5 = True And InDop2 = False Then Dopusk = "(1% или 5%)"
            If InDop1 = True And InDop10 = False And InDop5 = True And InDop2 = True Then Dopusk = "(1% или 2% или 5%)"
            If InDop1 = True And InDop10 = True And InDop5 = False And InDop2 = False Then Dopusk = "(1% или 10%)"
            If InDop1 = True And InDop10 = True And InDop5 = False And InDop2 = True Then Dopusk = "(1% или 2% или 10%)"
            If InDop1 = True And InDop10 = True And InDop5 = True And InDop2 = False Then Dopusk = "(1% или 5% или 10%)"
            If InDop1 = True And InDop10 = True And InDop5 = True And InDop2 = True Then Dopusk = "(1% или 2% или 5% или 10%)"
L1:
            ' ******************************* Это для 3 знаков в мантиссе
            If Lmant = 3 And Mid(CStr(mantis), 3, 1) > "0" Then
                Rezult = Mid(CStr(mantis), 1, 3)
                MyPos = InStr(1, Dop1, " " & Rezult, CompareMethod.Text)
                If MyPos = 0 Then
                    InDop10 = False
                    GoTo ErrorHandler
                Else
                    Dopusk = "(1%)"
                End If
            End If
        End If
L2:
        If selDetal = 10 Then   ' для резисторов
            ' R is rescaled in place, so branch order matters: after a division R is below 1000
            ' and no later branch fires. Example: 4700 becomes 4.7 and shows "4.7 кОм" plus the
            ' tolerance, with the decimal separator of the current culture. R keeps the scaled
            ' value after the call.
            If R < 1000 Then       'Ом
                TxtR.Text = CStr(R)
                TxtR.Text = TxtR.Text & " Ом " & Dopusk
            End If
            If R >= 1000 And R < 1000000 Then      'килоОм
                R = R / 1000
                TxtR.Text = CStr(R)
                TxtR.Text = TxtR.Text & " кОм " & Dopusk
            End If
            If R >= 1000000 Then     'МегаОм
                R = R / 1000000
                TxtR.Text = CStr(R)
                TxtR.Text = TxtR.Text & " МОм " & Dopusk
            End If


        End If

        ' Keeps the normal path from reaching the runtime-error message below.
        Exit Sub
ErrorHandler1:
        MsgBox("При вычислениях номинала резистора SMD возникла ошибка N" & Err.Number & ": " & Err.Description, MsgBoxStyle.SystemModal + MsgBoxStyle.Question + MsgBoxStyle.Critical, "Ошибка")
    End Sub


End Class
