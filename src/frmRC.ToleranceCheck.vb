' Checks a computed component value against the GOST 2825-67 value table for the chosen tolerance
' group. It reports the outcome in TxtStatus and, on a miss, in the FrmAbout dialog. It also
' passes clicks on the colour labels Label6_0 to Label6_12 to ClickMetka. RC_dopusk reads the
' shared fields Dopusk, Rezult and selDetal, which must be set before it is called, and it writes
' TxtStatus, MyPos, abo and FrmAbout. Each value table is a single space-separated string, and
' membership is tested with InStr rather than by parsing numbers. The label handlers store the
' clicked label's BackColor in the form field c and pass it, with the label's index, to
' ClickMetka.
Partial Public Class frmRC

#Region "Declaration"

    ''' <summary>
    ''' msgNoTablDopA and msgNoTablDopB are joined around the Dopusk text, which carries its own
    ''' leading space. The result tells the user that the group has no table and that the value was
    ''' not checked.
    ''' </summary>
    Private Const msgNoTablDopA As String = "Для данной группы допуска ("
    Private Const msgNoTablDopB As String = ") проверка полученного номинала не проводилась, т.к., видимо, номиналы не регламентируются - автор не располагает таблицей соответствия <Допуск - Номинал>."

    ''' <summary>
    ''' Hints put in TxtStatus when a part type is chosen: T0 for type 0, T1 for 1, T2 for 2, T3
    ''' for 5 and 6, T4 for 7.
    ''' </summary>
    Private Const T0 As String = "Резистор с 3 метками: метки 1 и 2 - цифры номинала, метка 3 - множитель. Метки допуска нет, по ГОСТ допуск = 20%." & vbCrLf & "Если не возможно указать все метки (например, они выгорели), то укажите множитель (3) и хотя бы одну из 2-х первых меток."
    Private Const T1 As String = "Резистор с 4 метками: метки 1 и 2 - цифры номинала, метка 3 - множитель, метка 4 - допуск, %." & vbCrLf & "Если не возможно указать все метки (например, они выгорели), то укажите множитель (3) и хотя бы одну из 2-х первых меток, 4-я метка (допуск, %) существенно сузит диапазон возможных значений."
    Private Const T2 As String = "Резистор с 5 метками: метки 1, 2 и 3 - цифры номинала, метка 4 - множитель, метка 5 - допуск, %." & vbCrLf & "Если не возможно указать все метки (например, они выгорели), то укажите множитель (4) и хотя бы две из 3-х первых меток или любые из 3-х первых и 5-ую (допуск, %)."
    Private Const T3 As String = "Электролитический конденсатор: метка 1 - номинал, пФ (обязательна), метка 2 - множитель; у 3-х меток метка 3 - рабочее напряжение, у 4-х меток метка 3 - допуск, метка 4 - рабочее напряжение." & vbCrLf & "Цвета меток окрашивают корпус конденсатора на рисунке."
    Private Const T4 As String = "Танталовый конденсатор: метка 1 - рабочее напряжение, метка 2 - номинал, пФ (обязательна), метка 3 - множитель, метка 4 - допуск (у конденсаторов с 3 метками её нет)."
    ''' <summary>
    ''' Status texts when the GOST filter assumes a tolerance that was not chosen.
    ''' </summary>
    Private Const MsgDop5ust As String = "Метка 4 (допуск) не указана - по ГОСТ предполагается допуск 5%. Скрываются все цвета, не соответствующие уже указанным меткам."
    Private Const MsgDop05ust As String = "Метка 5 (допуск) не указана - по ГОСТ предполагается допуск 0,5%. Скрываются все цвета, не соответствующие уже указанным меткам."

#Region "Таблицы: Группа допуска - Номинал. ГОСТ 2825-67"

    ''' <summary>
    ''' Each table is one string of preferred values separated by single spaces, with a space at
    ''' both ends, so a search string that starts with a space can only match at the start of an
    ''' entry. Dop20 holds the two-digit E6 series; Dop10 to Dop1 hold the three-digit E12, E24, E48
    ''' and E96 series.
    ''' </summary>
    Private Const Dop20 As String = " 10 15 22 33 47 68 "
    Private Const Dop10 As String = " 100 120 150 180 220 270 330 390 470 560 680 820 "
    Private Const Dop5 As String = " 100 110 120 130 150 160 180 200 220 240 270 300 330 360 390 430 470 510 560 620 680 750 820 910 "
    Private Const Dop2 As String = " 100 105 110 115 121 127 133 140 147 154 162 169 178 187 196 205 215 226 237 249 261 274 287 301 316 332 348 365 383 402 422 442 464 487 511 536 562 590 619 649 681 715 750 787 825 866 909 953 "
    Private Const Dop1 As String = " 100 102 105 107 110 113 115 118 121 124 127 130 133 137 140 143 147 150 154 158 162 165 169 174 178 182 187 191 196 200 205 210 215 221 226 232 237 243 249 255 261 267 274 280 287 294 301 309 316 324 332 340 348 357 365 374 383 392 402 412 422 432 442 453 464 475 487 499 511 523 536 549 562 576 590 604 619 634 649 665 681 698 715 732 750 768 787 806 825 845 866 887 909 931 953 976 "

    ''' <summary>
    ''' DOP05 holds the E192 series for the 0,5% group. RC_dopusk searches it with CStr(Rezult) as
    ''' it is, with no space prepended for any selDetal.
    ''' </summary>
    Private Const DOP05 As String = " 100 101 102 104 105 106 107 109 110 111 113 114 115 117 118 120 121 123 124 126 127 129 130 132 133 135 137 138 140 142 143 145 147 149 150 152 154 156 158 160 162 164 165 167 169 172 174 176 178 180 182 184 187 189 191 193 196 198 200 203 205 208 210 213 215 218 221 223 226 229 232 234 237 240 243 246 249 252 255 258 261 264 267 271 274 277 280 284 287 291 294 298 301 305 309 312 316 320 324 328 332 336 340 344 348 352 357 361 365 370 374 379 383 388 392 397 402 407 412 417 422 427 432 437 442 448 453 459 464 470 475 481 487 493 499 505 511 517 523 530 536 542 549 556 562 569 576 583 590 597 604 612 619 626 634 642 649 657 665 673 681 690 698 706 715 723 732 741 750 759 768 777 787 796 806 816 825 835 845 856 866 876 887 898 909 920 931 942 953 965 976 988 "

#End Region

    ''' <summary>
    ''' Msg4 is the FrmAbout description for selDetal 1, 4 and 8 when the value is missing from the
    ''' table for the colour of the 4th label.
    ''' </summary>
    Private Const Msg4 As String = " Проверка результата: каждой группе допуска (метка 4) согласно ГОСТ 2825-67 соответствуют только вполне определённые номиналы радиодеталей, сведённые в таблицу, находящуюся в памяти программы. Проверка номинала, полученного в результате вычислений по указанным Вами меткам, показала, что он не соответствует указанному цвету 4-й метки." & vbNewLine & "* Возможно, что цвета какой-то метки были указаны не правильно или неверно было выбрано начало отсчёта - метка 1." & vbNewLine & "* Попробуйте внимательнее рассмотреть цвета меток на детали и повторить попытку."
    ''' <summary>
    ''' MsgCe is the description for selDetal 5 in the 0,5% to 10% blocks and for every miss in the
    ''' 20% block.
    ''' </summary>
    Private Const MsgCe As String = " Проверка результата: каждой группе допуска согласно ГОСТ 2825-67 соответствуют только вполне определённые номиналы резисторов или конденсаторов, сведённые в таблицу, находящуюся в памяти программы. Проверка номинала, полученного в результате вычислений по указанным Вами меткам, показала, что он не соответствует допуску 20%." & vbNewLine & "* Возможно, что цвета какой-то метки были указаны не правильно или неверно было выбрано начало отсчёта - метка 1." & vbNewLine & "* Попробуйте внимательнее рассмотреть цвета меток на детали и повторить попытку."

    ''' <summary>
    ''' MsgEr and MsgYes begin with a line break because they are appended to the text already in
    ''' TxtStatus instead of replacing it.
    ''' </summary>
    Private Const MsgEr As String = vbNewLine & "Проверка результата: предлагается изменить цвета каких-либо меток и повторить попытку вычисления. Или считать, что результат вычислен правильно, т.к. расположение меток на детали не соответствует ГОСТ 2825-67."
    Private Const MsgYes As String = vbNewLine & "Проверка результата: полученный номинал соответствует группе допуска."

#End Region

    ''' <summary>
    ''' Looks up Rezult in the table that matches Dopusk, and only one tolerance block can run
    ''' because Dopusk equals at most one literal. On a hit MsgYes is appended and the method
    ''' returns. On a miss MsgEr is appended, abo becomes True and FrmAbout is shown with a
    ''' description chosen by selDetal. A Dopusk that matches none of the literals below leaves all
    ''' state unchanged.
    ''' </summary>
    Public Sub RC_dopusk()
        ' These tolerance groups have no table. The status text is replaced rather than appended,
        ' no lookup is made, and abo and FrmAbout are left as they were.
        If Dopusk = " 3%" _
        Or Dopusk = " 4%" _
        Or Dopusk = " 0,02%" _
        Or Dopusk = " 0,01%" _
        Or Dopusk = " 0,005%" _
        Or Dopusk = " 0,05%" _
        Or Dopusk = " 0,25%" _
        Or Dopusk = " 0,1%" _
        Or Dopusk = " -20...+50%" _
        Or Dopusk = " -20...+80%" _
        Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If
        '------------------------------------- - 0,5% -----------------------------------  03.02.09
        If Dopusk = " 0,5%" Then
            ' InStr returns the 1-based position of the first occurrence, or 0 when the text is
            ' absent, so 0 is the only failure value.
            MyPos = InStr(1, DOP05, CStr(Rezult), CompareMethod.Text)
            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                ' abo is set only on a failed lookup and is never cleared in this method, so an
                ' earlier True survives a later success.
                abo = True
                FrmAbout.Text = "Ошибка"
                ' If selDetal is not one of the values tested below, TextBoxDescription keeps
                ' whatever it held before, but the dialog is still shown.
                If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                    FrmAbout.TextBoxDescription.Text = Msg5
                End If
                ' selDetal 5 gets MsgCe, as in the 5% and 10% branches.
                If selDetal = 5 Then
                    FrmAbout.TextBoxDescription.Text = MsgCe
                End If
                ' Setting Visible shows FrmAbout without blocking. Execution continues, and
                ' because no later block matches the same Dopusk, the method ends.
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                ' Exit Sub on success skips the remaining blocks. The failure path relies instead
                ' on Dopusk not matching any later literal.
                Exit Sub
            End If
        End If
        '-------------------------------------- - 1% ------------------------------------
        If Dopusk = " 1%" Then
            ' For selDetal 1, 4 and 8 a space is prepended, which ties the match to the start of
            ' an entry. For example, "27" alone is found inside " 127", whereas " 27" is found
            ' only at an entry that begins with 27, such as " 274".
            If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                Rezult = " " & Rezult
            End If
            ' Example: with selDetal 4 and Rezult 523, the search string " 523" is found in Dop1,
            ' so MsgYes is appended.
            MyPos = InStr(1, Dop1, CStr(Rezult), CompareMethod.Text)

            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                abo = True
                FrmAbout.Text = "Ошибка"
                If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                    FrmAbout.TextBoxDescription.Text = Msg5
                End If
                If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                    FrmAbout.TextBoxDescription.Text = Msg4
                End If
                If selDetal = 5 Then
                    FrmAbout.TextBoxDescription.Text = MsgCe
                End If
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                Exit Sub
            End If
        End If
        '-------------------------------------- - 2% ------------------------------------
        If Dopusk = " 2%" Then
            If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                Rezult = " " & Rezult
            End If
            ' Example: " 510" does not occur in Dop2, where the nearby entries are 487 and 511, so
            ' the 2% check fails and MsgEr is appended.
            MyPos = InStr(1, Dop2, CStr(Rezult), CompareMethod.Text)
            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                abo = True
                FrmAbout.Text = "Ошибка"
                If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                    FrmAbout.TextBoxDescription.Text = Msg5
                End If
                If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                    FrmAbout.TextBoxDescription.Text = Msg4
                End If
                If selDetal = 5 Then
                    FrmAbout.TextBoxDescription.Text = MsgCe
                End If
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                Exit Sub
            End If
        End If
        '-------------------------------------- - 5% ------------------------------------
        If Dopusk = " 5%" Then
            If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                Rezult = " " & Rezult
            End If
            ' Example: " 510" occurs in Dop5 between 470 and 560, so the value that fails at 2%
            ' passes at 5%.
            MyPos = InStr(1, Dop5, CStr(Rezult), CompareMethod.Text)
            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                abo = True
                FrmAbout.Text = "Ошибка"
                If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                    FrmAbout.TextBoxDescription.Text = Msg5
                End If
                If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                    FrmAbout.TextBoxDescription.Text = Msg4
                End If
                ' selDetal 5 gets MsgCe and the dialog is always shown, as in the 0,5%–2%
                ' branches.
                If selDetal = 5 Then
                    FrmAbout.TextBoxDescription.Text = MsgCe
                End If
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                Exit Sub
            End If
        End If
        '-------------------------------------- - 10% ------------------------------------
        If Dopusk = " 10%" Then
            If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                Rezult = " " & Rezult
            End If
            ' Dop10 has twelve entries. For example, " 150" is found but " 160" is not.
            MyPos = InStr(1, Dop10, CStr(Rezult), CompareMethod.Text)
            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                abo = True
                FrmAbout.Text = "Ошибка"
                If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                    FrmAbout.TextBoxDescription.Text = Msg5
                End If
                If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                    FrmAbout.TextBoxDescription.Text = Msg4
                End If
                If selDetal = 5 Then
                    FrmAbout.TextBoxDescription.Text = MsgCe
                End If
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                Exit Sub
            End If
        End If
        '-------------------------------------- - 20% ------------------------------------
        If Dopusk = " 20%" Then
            ' The 20% table holds two-digit entries and Rezult gets no leading space, so 47 is
            ' found directly while 470 is not.
            MyPos = InStr(1, Dop20, CStr(Rezult), CompareMethod.Text)
            If MyPos = 0 Then
                TxtStatus.Text = TxtStatus.Text & MsgEr
                abo = True
                FrmAbout.Text = "Ошибка"
                ' A 20% miss always uses MsgCe, whatever the value of selDetal.
                FrmAbout.TextBoxDescription.Text = MsgCe
                FrmAbout.Visible = True
            Else
                TxtStatus.Text = TxtStatus.Text & MsgYes
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the BackColor of the most recently clicked colour label. Each handler below writes it
    ''' and then passes it straight to ClickMetka.
    ''' </summary>
    Dim c As Color

    ''' <summary>
    ''' Each Label6 handler passes its own BackColor together with the number from its name, 0
    ''' through 12, as the index. The label and its index must stay paired if labels are added or
    ''' renamed.
    ''' </summary>
    Private Sub Label6_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_0.Click
        c = Label6_0.BackColor
        ClickMetka(c, 0)
    End Sub

    Private Sub Label6_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_1.Click
        c = Label6_1.BackColor
        ClickMetka(c, 1)
    End Sub

    Private Sub Label6_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_2.Click
        c = Label6_2.BackColor
        ClickMetka(c, 2)
    End Sub

    Private Sub Label6_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_3.Click
        c = Label6_3.BackColor
        ClickMetka(c, 3)
    End Sub

    Private Sub Label6_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_4.Click
        c = Label6_4.BackColor
        ClickMetka(c, 4)
    End Sub

    Private Sub Label6_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_5.Click
        c = Label6_5.BackColor
        ClickMetka(c, 5)
    End Sub

    Private Sub Label6_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_6.Click
        c = Label6_6.BackColor
        ClickMetka(c, 6)
    End Sub

    Private Sub Label6_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_7.Click
        c = Label6_7.BackColor
        ClickMetka(c, 7)
    End Sub

    Private Sub Label6_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_8.Click
        c = Label6_8.BackColor
        ClickMetka(c, 8)
    End Sub

    Private Sub Label6_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_9.Click
        c = Label6_9.BackColor
        ClickMetka(c, 9)
    End Sub

    Private Sub Label6_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_10.Click
        c = Label6_10.BackColor
        ClickMetka(c, 10)
    End Sub

    Private Sub Label6_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_11.Click
        c = Label6_11.BackColor
        ClickMetka(c, 11)
    End Sub

    Private Sub Label6_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6_12.Click
        c = Label6_12.BackColor
        ClickMetka(c, 12)
    End Sub

End Class
