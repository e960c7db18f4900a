Partial Public Class frmRC

    Private Sub ButMarkPoNomSMD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButMarkPoNomSMD.Click
        Dim a, b As String
        Dim f
        Dim lcif As Integer
        Dim addition As String = ""
        Dim var As Integer
        ' Non-numeric text makes CDbl raise, so such input ends in the error message under the
        ' handler label rather than in an empty result.
        On Error GoTo err_ButMarkPoNomSMD_Click
        ' The output is cleared before any early exit, so a rejected input never leaves the
        ' previous marking on screen.
        TxtRezM_Po_NSMD.Text = ""
        Rezult = ""
        If TxtOprMarkPoNomSMD.Text = "" Then Exit Sub
        ' A comma in the first position or a second comma is rejected before conversion, because
        ' CDbl would otherwise misread or fail on it.
        MyPos = InStr(1, TxtOprMarkPoNomSMD.Text, ",", CompareMethod.Text)
        If MyPos > 0 Then
            If MyPos = 1 Then
                MsgBox("Разделитель целой и дробной части (',') обнаружен в 1-й позиции, что не допустимо.", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "Ошибка")
                Exit Sub
            End If
            MyPos = InStr(MyPos + 1, TxtOprMarkPoNomSMD.Text, ",", CompareMethod.Text)
            If MyPos > 0 Then
                MsgBox("В поле ввода обнаружено более одного знака ',' (разделитель целой и дробной части), что не допустимо.", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "Ошибка")
                Exit Sub
            End If
        End If

        ' cif is searched for "," below, so this relies on CStr writing the fractional part with a
        ' comma.
        If CboOm_mOm.Text = "Ом" Then cif = CStr(CDbl(TxtOprMarkPoNomSMD.Text)) 'Здесь CDbl необходимо, чтобы правильно конвертировать дробную часть даже без указания 0 в целой части.
        If CboOm_mOm.Text = "кОм" Then cif = CStr(CDbl(TxtOprMarkPoNomSMD.Text) * 1000)
        If CboOm_mOm.Text = "МОм" Then cif = CStr(CDbl(TxtOprMarkPoNomSMD.Text) * 1000000)
        ' Mid returns an empty string past the end, so a short value such as "47" leaves Cifr3 and
        ' Cifr4 empty.
        Cifr1 = Mid(cif, 1, 1)
        Cifr2 = Mid(cif, 2, 1)
        Cifr3 = Mid(cif, 3, 1)
        Cifr4 = Mid(cif, 4, 1)
        lcif = Len(cif) 'Длина строки с цифрами.
        MyPos = InStr(1, cif, ",", CompareMethod.Text)
        ' A whole value with a nonzero fourth digit needs four significant digits; 4700 passes,
        ' 4701 is rejected.
        If lcif >= 4 AndAlso MyPos = 0 AndAlso Cifr4 > 0 Then
            Rezult = "Все 4 знака - значащие цифры, такая точность номинала не поддерживается."
            GoTo met_1
        End If
        'Разместим значения цифр на необходимые места в мантиссе (если указаны не все цифры, то дробную часть не выводим).
        If MyPos = 0 Then var = CInt(" " & Cifr1 & Cifr2 & Cifr3)
        ' After this, lcif counts only the digits before the comma, which the multiplier letter
        ' below depends on.
        If MyPos = 2 Then var = CInt(" " & Cifr1 & Cifr3 & Cifr4) : lcif = 1 'Запятая между 1-й и 2-й цифрой.
        If MyPos = 3 Then var = CInt(" " & Cifr1 & Cifr2 & Cifr4) : lcif = 2 'Запятая между 2-й и 3-й цифрой.
        If MyPos = 4 Then var = CInt(" " & Cifr1 & Cifr2 & Cifr3) : lcif = 3

        ' InStr matches a substring, so the value counts as present if its digits appear anywhere
        ' in a table string.
        If InStr(1, Dop10, CStr(var), CompareMethod.Text) <= 0 And InStr(1, Dop5, CStr(var), CompareMethod.Text) <= 0 And InStr(1, Dop2, CStr(var), CompareMethod.Text) <= 0 And InStr(1, Dop1, CStr(var), CompareMethod.Text) <= 0 Then addition = vbCrLf & "Данный номинал не обнаружен в таблицах допуска, поэтому результат скорее всего неверен. Отредактируйте введённый номинал."

        mantis = CInt(Cifr1)
        If lcif = 1 Then mantis = CInt(mantis & "0") 'Если число 0,X , то X умножаем на 10 в этой строке.
        If lcif = 2 Then
            If Not (Cifr2 = ",") Then
                mantis = CInt(mantis & Cifr2)
            End If
        End If
        If lcif = 3 Then
            If Not (Cifr2 = ",") Then
                mantis = CInt(mantis & Cifr2)
            End If
            If Not (Cifr3 = ",") Then
                mantis = CInt(mantis & Cifr3)
            End If
        End If
        If lcif = 4 Then
            If Not (Cifr2 = ",") Then
                mantis = CInt(mantis & Cifr2)
            End If
            If Not (Cifr3 = ",") Then
                mantis = CInt(mantis & Cifr3)
            End If
            If Not (Cifr4 = ",") Then
                mantis = CInt(mantis & Cifr4)
            End If
        End If
        Lmant = Len(CStr(mantis)) 'Длина мантиссы.
        If CDbl(cif) < 1000 Then
            MyPos = InStr(1, cif, ",", CompareMethod.Text) 'Помещаем номер позиции символа разделителя целой и дробной части запятая (,) в переменную MyPos.
            If MyPos > 0 Then
                ' For example, 0,47 gives "R47 или R470 или 0R470", 4,7 gives "4R7" and 124,5 gives
                ' "124R".
                If Cifr1 = "0" And Cifr2 = "," Then Rezult = "R" & Cifr3 & Cifr4 & " или R" & Cifr3 & Cifr4 & "0" & " или " & "0R" & Cifr3 & Cifr4 & "0"
                If Cifr1 > "0" And Cifr2 = "," Then Rezult = Cifr1 & "R" & Cifr3 & Cifr4
                If Cifr3 = "," Then Rezult = Cifr1 & Cifr2 & "R" & Cifr4
                If Cifr4 = "," Then Rezult = Cifr1 & Cifr2 & Cifr3 & "R"
            Else
                If CDbl(cif) = 0 Then
                    Rezult = "000 или 0 или 00"
                    GoTo met_1
                End If
                ' For example, 47 gives "47R или 470", 470 gives "470R или 471 или 4700", and 475
                ' gives "475R или 4750".
                Rezult = Cifr1 & Cifr2 & Cifr3 & Cifr4 & "R"
                If lcif = 2 Then Rezult = Rezult & " или " & Cifr1 & Cifr2 & "0"
                If lcif = 3 And Cifr3 = "0" Then Rezult = Rezult & " или " & Cifr1 & Cifr2 & "1" & " или " & Cifr1 & Cifr2 & "00"
                If lcif = 3 And Cifr3 > "0" Then Rezult = Rezult & " или " & Cifr1 & Cifr2 & Cifr3 & "0"
            End If
        End If 'CDbl(cif) < 1000
        ' For whole values, the last digit of a code is the count of trailing digits. 4700 gives
        ' "472 или 4701" and 4750 gives "4751".
        If CDbl(cif) >= 1000 Then '4-х разрядный номинал R.
            If lcif = 4 Then
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 Then Rezult = Rezult & Cifr1 & Cifr2 & "2" & " или " & Cifr1 & Cifr2 & Cifr3 & "1"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Then Rezult = Rezult & Cifr1 & Cifr2 & Cifr3 & "1"
            End If
            If lcif = 5 Then
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 And CDbl(Mid(cif, 5, 1)) = 0 Then Rezult = Rezult & Cifr1 & Cifr2 & "3" & " или " & Cifr1 & Cifr2 & Cifr3 & "2"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Or CDbl(Mid(cif, 5, 1)) > 0 Then Rezult = Cifr1 & Cifr2 & Cifr3 & "2"
            End If
            If lcif = 6 Then
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 And CDbl(Mid(cif, 5, 1)) = 0 And CDbl(Mid(cif, 6, 1)) = 0 Then Rezult = Rezult & Cifr1 & Cifr2 & "4" & " или " & Cifr1 & Cifr2 & Cifr3 & "3"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Or CDbl(Mid(cif, 5, 1)) > 0 Or CDbl(Mid(cif, 6, 1)) > 0 Then Rezult = Cifr1 & Cifr2 & Cifr3 & "3"
            End If
            If lcif = 7 Then
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 And CDbl(Mid(cif, 5, 1)) = 0 And CDbl(Mid(cif, 6, 1)) = 0 And CDbl(Mid(cif, 7, 1)) = 0 _
                    Then Rezult = Rezult & Cifr1 & Cifr2 & "5" & " или " & Cifr1 & Cifr2 & Cifr3 & "4"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Or CDbl(Mid(cif, 5, 1)) > 0 Or CDbl(Mid(cif, 6, 1)) > 0 Or CDbl(Mid(cif, 7, 1)) > 0 _
                    Then Rezult = Cifr1 & Cifr2 & Cifr3 & "4"
            End If
            If lcif = 8 Then 'Обработка 7-ми значных, 3-х цифр мантиссы номиналах.
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 And CDbl(Mid(cif, 5, 1)) = 0 And CDbl(Mid(cif, 6, 1)) = 0 And CDbl(Mid(cif, 7, 1)) = 0 And CDbl(Mid(cif, 8, 1)) = 0 _
                    Then Rezult = Rezult & Cifr1 & Cifr2 & "6" & " или " & Cifr1 & Cifr2 & Cifr3 & "5"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Or CDbl(Mid(cif, 5, 1)) > 0 Or CDbl(Mid(cif, 6, 1)) > 0 Or CDbl(Mid(cif, 7, 1)) > 0 _
                    Then Rezult = Cifr1 & Cifr2 & Cifr3 & "5"
            End If
            If lcif = 9 Then
                If CDbl(Mid(cif, 3, 1)) = 0 And CDbl(Mid(cif, 4, 1)) = 0 And CDbl(Mid(cif, 5, 1)) = 0 And CDbl(Mid(cif, 6, 1)) = 0 And CDbl(Mid(cif, 7, 1)) = 0 And CDbl(Mid(cif, 8, 1)) = 0 And CDbl(Mid(cif, 9, 1)) = 0 _
                    Then Rezult = Rezult & Cifr1 & Cifr2 & "7" & " или " & Cifr1 & Cifr2 & Cifr3 & "6"
                If CDbl(Mid(cif, 3, 1)) > 0 Or CDbl(Mid(cif, 4, 1)) > 0 Or CDbl(Mid(cif, 5, 1)) > 0 Or CDbl(Mid(cif, 6, 1)) > 0 Or CDbl(Mid(cif, 7, 1)) > 0 Or CDbl(Mid(cif, 8, 1)) > 0 Or CDbl(Mid(cif, 9, 1)) > 0 _
                    Then Rezult = Cifr1 & Cifr2 & Cifr3 & "6"
                Rezult = Rezult & vbCrLf & "Возможно, вышеуказанной маркировки на самом деле не существует, т.к. в справочниках по резисторам SMD автором программы были найдены только резисторы < 100 МОм."
            End If
        End If 'CDbl(cif) >= 1000
        ' The table lookup must run before var is reused below as the decimal exponent.
        MyPos = InStr(1, Dop1, CStr(var), CompareMethod.Text)
        If MyPos > 0 Then 'Если настоящий номинал (или его часть) присутствует в таблице со значениями номиналов из допуска 1%, то ...
            'В таблице размером 1125 номиналов поиск по бинарному дереву не мог бы работать моментально, т.к. порядок номиналов в таблице отличается от числового порядка, в нём всё же есть одна путаница. А поскольку приводить таблицу с идеальной числовой последовательностью увеличенное время поиска не играет никакой роли - лишь затрачиваются машинные ресурсы, то можно выполнить простой поиск в таблице. В связи с этим расчёт номера ячейки таблицы:
            f = MyPos \ 4 + 1
            f = Format(f, "00")
            ' var becomes the power of ten applied to the three significant digits. For example,
            ' 499 gives 0, 4990 gives 1 and 49,9 gives -1.
            var = lcif - 3 'Было: var = lcif - 3 + Sgn(CInt(Cifr2)): Но 2 случая с двумя цифрами перед запятой уже обрабатываются выше в коде (для SMD), а в таблице перед запятой только одна цифра. Поэтому здесь приходится изменить код обработки так, как было бы при отказе от обработки таких двух случаев в коде выше (Т.е. теперь код обработки ситуации аналогичен тому, какой был бы, если бы в коде для SMD сильно выше оставалась обработка случаев перед запятой с одной цифрой, как это было до случаев с двумя цифрами при их обработке (Как указано в таблице для резисторов SMD).
            a = "": b = ""
            ' The letters follow the EIA-96 multipliers: A, B, C, D, E and F stand for powers of
            ' ten from 0 to 5. X or S stands for 0.1, Y or R for 0.01, and Z for 0.001.
            If var = 0 Then a = "A" 'Прочерка разделителя целой и дробной части нет, значит, в SMD номинале перед запятой 3-и цифры и это единицы.
            If var = 1 Then a = "B": b = "H" 'Прочерк есть между 1-й и 2-й позицией, значит, в SMD номинале перед запятой 2 цифры (запятая и прочерк задвинуты перед первую значащую цифру номинала).
            If var = 2 Then a = "C" '3-и цифры перед запятой.
            If var = 3 Then a = "D"
            If var = 4 Then a = "E"
            If var = 5 Then a = "F"
            If var = -1 Then a = "S": b = "X"
            If var = -2 Then a = "R": b = "Y"
            If var = -3 Then a = "Z"
            Rezult = Rezult & " или " & f & a
            If Not (b = "") Then Rezult = Rezult & " или " & f & b
        End If

' The tolerance warning is appended to every result reaching this point. It is still empty when
' reached from the four-digit rejection.
met_1:
        TxtRezM_Po_NSMD.Text = Rezult & addition
        Exit Sub
err_ButMarkPoNomSMD_Click:
        MsgBox("При вычислениях маркировки резистора SMD по номиналу возникла ошибка N" & Err.Number & ": " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.SystemModal, "Ошибка")
    End Sub

End Class
