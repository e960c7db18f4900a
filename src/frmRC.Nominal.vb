' Works out a part's nominal value from the marks chosen on the form and passes it to display and
' tolerance routines. When selDetal is 10, RC decodes a surface-mount code held in ZnakSMD1 to
' ZnakSMD4 and ZnakiSMD in one of three ways: as digits with a power of ten, with an R marking the
' decimal point, or as a two-digit code looked up in Dop1. It then shows the result through
' msgRezultSMD. For other part types it reads up to three digit bands, Cifr1 to Cifr3, where 77
' means unset, scales them by Mno and passes R to msgRezult and RC_dopusk. When bands or the
' tolerance Dopusk are missing, it either computes a low and a high value or calls a PoiskR search
' with the table matching Dopusk. All inputs and results are fields shared with the rest of frmRC,
' and some branches change those fields while they run.
Partial Public Class frmRC

    ''' <summary>
    ''' RC takes no parameters and returns nothing, so every input field must be set before the call
    ''' and results are read afterwards from R, Label8, TxtR and TxtStatus.
    ''' </summary>
    Public Sub RC()
        If selDetal = 10 Then
            ' Codes of selSMD 0 and 2 share this digit decoder and differ only in the steps that
            ' test selSMD below; selSMD 1 is the table-based code handled after this block.
            If selSMD = 0 Or selSMD = 2 Then
                ' The all-zero shortcuts are tested before the missing-mark check, because "00"
                ' and "0" leave ZnakSMD3 or ZnakSMD2 empty and would otherwise be rejected as
                ' incomplete. Each sets R to 0 and jumps straight to display.
                If ZnakSMD1 = "0" And ZnakSMD2 = "0" And ZnakSMD3 = "0" Then
                    Label8.Text = "000"
                    mantis = 0
                    R = 0
                    GoTo 222
                End If
                If ZnakSMD1 = "0" And ZnakSMD2 = "0" And ZnakSMD3 = Nothing Then
                    Label8.Text = "00"
                    mantis = 0
                    R = 0
                    GoTo 222
                End If
                If ZnakSMD1 = "0" And ZnakSMD2 = Nothing And ZnakSMD3 = Nothing Then
                    Label8.Text = "0"
                    mantis = 0
                    R = 0
                    GoTo 222
                End If
                ' In Visual Basic a string compared with Nothing also equals an empty string, so
                ' an unselected or blank mark fails here. The first three marks are required and
                ' the fourth is optional.
                If ZnakSMD1 = Nothing Or ZnakSMD2 = Nothing Or ZnakSMD3 = Nothing Then
                    MsgBox("Обязательно должны быть выбраны первые три знака, какие-то из них отсутствуют, что не допустимо. Вычисление номинала не возможно.", MsgBoxStyle.SystemModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Ошибка")
                    Label8.Text = ""
                    Exit Sub
                End If

                Dim ll As Integer
                ' Label8 echoes the code as entered, and its length ll chooses between the
                ' three-character and four-character rules below.
                Label8.Text = ZnakiSMD
                ll = Len(ZnakiSMD)

                ' InStr with vbTextCompare finds the first R or r and gives its 1-based position,
                ' or 0 when there is none. A code containing R is decoded by position and never
                ' reaches the power-of-ten rules below.
                MyPos = InStr(1, ZnakiSMD, "R", vbTextCompare)
                If MyPos > 0 Then
                    ' With three characters the R is the decimal point: R47 gives 0,47, 4R7 gives
                    ' 4,7 and 47R gives 47. The value is built as text with a comma, not by
                    ' division.
                    If ll = 3 Then
                        If MyPos = 1 Then
                            mantis = Mid(ZnakiSMD, 2, 1) & Mid(ZnakiSMD, 3, 1)
                            R = "0," & mantis
                        End If
                        If MyPos = 2 Then
                            mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 3, 1)
                            R = Mid(ZnakiSMD, 1, 1) & "," & Mid(ZnakiSMD, 3, 1)
                        End If
                        If MyPos = 3 Then
                            mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 2, 1)
                            R = mantis
                        End If
                        GoTo 222
                    End If

                    ' Four-character R codes take the three digits around the R as a whole number
                    ' and divide by a power of ten set by the R's position: R470 gives 470 / 1000
                    ' = 0.47, 4R70 gives 4.7 and 47R0 gives 47.
                    If MyPos = 1 Then
                        mantis = Mid(ZnakiSMD, 2, 1) & Mid(ZnakiSMD, 3, 1) & Mid(ZnakiSMD, 4, 1)
                        R = mantis / 1000
                    End If
                    If MyPos = 2 Then
                        mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 3, 1) & Mid(ZnakiSMD, 4, 1)
                        R = mantis / 100
                    End If
                    If MyPos = 3 Then
                        mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 2, 1) & Mid(ZnakiSMD, 4, 1)
                        R = mantis / 10
                    End If
                    ' A trailing R is read differently by code type: 470R gives 470 when selSMD is
                    ' 0 and 47 when selSMD is 2.
                    If MyPos = 4 Then
                        mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 2, 1) & Mid(ZnakiSMD, 3, 1)
                        If selSMD = 0 Then R = mantis
                        If selSMD = 2 Then R = mantis / 10
                    End If
                    GoTo 222
                End If


                ' A three-character code is two digits plus a power-of-ten digit: 472 gives 47 *
                ' 10^2 = 4700. The size warning only informs, and the value is still shown.
                If ll = 3 Then
                    mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 2, 1)
                    Dim Stepen As Integer
                    Stepen = Mid(ZnakiSMD, 3)
                    R = mantis * 10 ^ Stepen
                    If R > 9100000 And selSMD <> 2 Then MsgBox("Возможно, Вы ошиблись при вводе, т.к. автором при написании программы в справочных материалах по этому типу резисторов были найдены сведения, что R не может быть больше 9.1 МОм.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RC-color")
                    ' When selSMD is 2, exponent digits 0, 7, 8 and 9 replace the power-of-ten
                    ' result with a fixed decimal built as text. With digits 4 and 7, exponent 0
                    ' gives 0,047, 7 gives 0,47, 8 gives 4,7 and 9 gives 47. Exponents 1 to 6 keep
                    ' 47 * 10^n.
                    If selSMD = 2 Then
                        If Stepen = 0 Then R = "0,0" & ZnakSMD1 & ZnakSMD2
                        If Stepen = 7 Then R = "0," & ZnakSMD1 & ZnakSMD2
                        If Stepen = 8 Then R = ZnakSMD1 & "," & ZnakSMD2
                        If Stepen = 9 Then R = ZnakSMD1 & ZnakSMD2
                    End If
                    GoTo 222
                End If

                ' A four-character code is three digits plus a power-of-ten digit: 1002 gives 100
                ' * 10^2 = 10000 when selSMD is 0.
                If ll = 4 Then
                    mantis = Mid(ZnakiSMD, 1, 1) & Mid(ZnakiSMD, 2, 1) & Mid(ZnakiSMD, 3, 1)
                    Dim Stepen As Integer
                    Stepen = Mid(ZnakiSMD, 4)
                    If selSMD = 2 Then
                        ' When selSMD is 2, exponents below 7 other than 0 are lowered by one
                        ' before the power of ten is applied, so 1002 gives 100 * 10^1 = 1000 and
                        ' 1001 gives 100. Digits 0 and 7 to 9 use the fixed scales below instead.
                        If Stepen < 7 And Stepen <> 0 Then Stepen = Stepen - 1
                        ' The fourth mark itself is tested here rather than Stepen, because after
                        ' the decrement above a digit 1 also leaves Stepen at 0. So 4700 gives
                        ' 0,0470, while 4701 gives 470 * 10^0 = 470.
                        If ZnakSMD4 = "0" Then
                            R = "0,0" & ZnakSMD1 & ZnakSMD2 & ZnakSMD3
                            GoTo 222
                        End If
                        If Stepen = 7 Then
                            R = "0," & ZnakSMD1 & ZnakSMD2 & ZnakSMD3
                            GoTo 222
                        End If
                        If Stepen = 8 Then
                            R = ZnakSMD1 & "," & ZnakSMD2 & ZnakSMD3
                            GoTo 222
                        End If
                        If Stepen = 9 Then
                            R = ZnakSMD1 & ZnakSMD2 & ZnakSMD3
                            GoTo 222
                        End If
                    End If

                    ' This line runs for selSMD 0, and for selSMD 2 only with exponent digits 1 to
                    ' 6, since every fixed-scale case above has already jumped to 222.
                    R = mantis * 10 ^ Stepen
                    If R > 9760000 And selSMD <> 2 Then MsgBox("Возможно, Вы ошиблись при вводе, т.к. автором при написании программы в справочных материалах по этому типу резисторов были найдены сведения, что R не может быть больше 9.76 МОм.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RC-color")

                End If
            End If

            ' selSMD 1 codes are two digits plus a third mark. The digits index a three-digit
            ' value in Dop1, and the number in selCboSMD3 picks the power of ten.
            If selSMD = 1 Then
                If ZnakSMD1 = Nothing Or ZnakSMD2 = Nothing Or ZnakSMD3 = Nothing Then
                    MsgBox("Обязательно должны быть выбраны все три знака, какие-то из них отсутствуют, что не допустимо. Вычисление номинала не возможно.", MsgBoxStyle.SystemModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Ошибка")
                    Label8.Text = ""
                    Exit Sub
                End If
                ' Joining the two marks gives the code as text, so 0 and 7 give 07, which the
                ' comparisons below take as the number 7.
                mantis = ZnakSMD1 & ZnakSMD2
                ' A code over 96 or 00 stops the calculation, unlike the size warnings above.
                If mantis > 96 Or mantis = 0 Then
                    MsgBox("Возможно, Вы ошиблись при вводе, т.к. автором при написании программы в справочных материалах по этому типу резисторов были найдены сведения, что цифровой код должен быть от 01 до 96.", MsgBoxStyle.SystemModal + MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "RC-color")
                    Label8.Text = ""
                    Exit Sub
                End If
                ' Dop1 is read as fixed 4-character slots, with the 3-digit value in the last
                ' three characters of each slot. Code 01 reads from character 2 and code 96 from
                ' character 382.
                Rezult = Mid(Dop1, mantis * 4 - 2, 3)
                ' The remapping writes back into selCboSMD3 itself, so the field keeps the
                ' remapped value after the call. Values 0 to 7 give powers -2 to 5, while 8 gives
                ' -1, 9 gives -2, 10 gives 1 and 11 gives -3. For example, code 01 with selCboSMD3
                ' at 3 gives the Dop1 value times 10.
                If selCboSMD3 = 8 Then selCboSMD3 = 1
                If selCboSMD3 = 9 Then selCboSMD3 = 0
                If selCboSMD3 = 10 Then selCboSMD3 = 3
                Dim power As Integer
                power = selCboSMD3 - 2
                If selCboSMD3 = 11 Then power = -3
                R = Rezult * 10 ^ power
            End If

222:
            ' Every SMD path that yields a value joins here, including the zero shortcuts. The
            ' Exit Sub below keeps the colour-band code from running for SMD parts.
            R = R * 1
            msgRezultSMD()
            Exit Sub
        End If

        ' msgError wraps the chosen tolerance between the two message parts and is shown whenever
        ' a tolerance has no lookup table.
        Dim msgError As String = msgNoTablDopA & Dopusk & msgNoTablDopB

        ' 77 marks an unselected digit band throughout. As the calculations below show, types 0,
        ' 1, 4 and 8 have two digit bands, types 2, 3 and 9 have three, and types 5, 6 and 7 have
        ' one. Each check here stops with a hint when too few bands are set.
        If (selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8) And Cifr1 = 77 And Cifr2 = 77 Then
            TxtStatus.Text = "Укажите хотя бы одну из 2-х первых меток"
            Exit Sub
        End If
        If (selDetal = 2 Or selDetal = 3) And Cifr1 = 77 And Cifr2 = 77 And Cifr3 = 77 And Dopusk = "" Then
            TxtStatus.Text = "Укажите хотя бы 2 из 3-х первых меток или 1 из 3-х первых и метку 5 (допуск)."
            Exit Sub
        End If
        ' With every digit band missing but a tolerance given, the routine still stops, and the
        ' message only explains that one band would be enough for a table search.
        If (selDetal = 2 Or selDetal = 3) And Cifr1 = 77 And Cifr2 = 77 And Cifr3 = 77 And Dopusk <> "" Then
            TxtStatus.Text = "Укажите хотя бы 1 из 3-х первых меток - программа будет способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
            Exit Sub
        End If

        If selDetal = 5 And Cifr1 = 77 Then ' Only two
            TxtStatus.Text = "Нет обязательной 1-й метки"
            Exit Sub
        End If
        If selDetal = 6 And Cifr1 = 77 Then ' Only two
            TxtStatus.Text = "Нет обязательной 1-й метки"
            Exit Sub
        End If
        If selDetal = 7 And Cifr1 = 77 Then ' Only two
            TxtStatus.Text = "Нет обязательной 2-й метки"
            Exit Sub
        End If

        ' The notice names which band is the missing multiplier for each part type. It is assigned
        ' with =, so it replaces earlier status text, and later messages either append to it or
        ' overwrite it.
        If MnoNet = True Then
            If selDetal = 2 Or selDetal = 3 Then
                TxtStatus.Text = "Отсутствующая 4-я метка 'Множитель' заменена выражением 10 в степени n." & vbNewLine
            End If
            If selDetal = 0 Or selDetal = 1 Or selDetal = 8 Or selDetal = 4 Then
                TxtStatus.Text = "Отсутствующая 3-я метка 'Множитель' заменена выражением 10 в степени n." & vbNewLine
            End If
            If selDetal = 5 Or selDetal = 6 Then
                TxtStatus.Text = "Отсутствующая 2-я метка 'Множитель' заменена выражением 10 в степени n." & vbNewLine
            End If
            If selDetal = 7 Then
                TxtStatus.Text = "Отсутствующая 3-я метка 'Множитель' заменена выражением 10 в степени n." & vbNewLine
            End If
        End If

        ' With both bands known, the value is ten times the first plus the second, times Mno: 4, 7
        ' and Mno 100 give 4700.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
            If Cifr1 <> 77 And Cifr2 <> 77 Then
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = Rezult * Mno

                ' A type-0 part with no tolerance band is treated as a three-band part, so Dopusk
                ' is set to " 20%" before RC_dopusk runs, and that value stays in the field after
                ' the call.
                If selDetal = 0 And Dopusk = "" Then 'if UC
                    TxtStatus.Text = TxtStatus.Text & "Нет метки допуска - деталь имеет всего 3 метки и это значит, что допуск = 20%."
                    Dopusk = " 20%"
                    msgRezult()
                    RC_dopusk() ' Nechto delaeT s R

                    Exit Sub
                End If

                ' msgRezult runs before RC_dopusk on both paths, so R is shown as calculated
                ' before the tolerance routine uses it.
                msgRezult()
                If Dopusk <> "" Then
                    RC_dopusk() ' Nechto delaeT s R
                Else
                    TxtStatus.Text = TxtStatus.Text & "Результат может быть ошибочным, т.к. Вы не указали допуск (метка 4), поэтому проверка полученного номинала не проводилась."
                End If
                Exit Sub
            End If
            ' With no tolerance, a missing first band is replaced by 1 and then 9 to give the
            ' lowest and highest values: second band 5 with Mno 10 gives 150 and 950. Cifr1 is set
            ' back to 77 afterwards so the tests below and later runs still see it as unset.
            If Cifr1 = 77 And Dopusk = "" Then
                TxtStatus.Text = "Нет 4-й метки (допуск, %) - программа способна вычислить только диапазон возможных значений."
                TxtR.Text = "От "
                Cifr1 = 1
                Rezult = Cifr1 * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr2) * Mno
                msgRezult()
                TxtR.Text = TxtR.Text & vbNewLine & "до "
                Cifr1 = 9
                Rezult = Cifr1 * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr2) * Mno
                msgRezult()
                Cifr1 = 77
            End If
            ' The range for a missing second band uses 0 and 9, so first band 4 with Mno 10 gives
            ' 400 and 490. Only one of the two range blocks can run, because both bands missing
            ' was rejected above.
            If Cifr2 = 77 And Dopusk = "" Then
                TxtStatus.Text = TxtStatus.Text & "Нет 4-й метки (допуск, %) - программа способна вычислить только диапазон возможных значений."
                TxtR.Text = "От "
                Cifr2 = 0
                Rezult = Cifr1 * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr2) * Mno
                msgRezult()
                TxtR.Text = TxtR.Text & vbNewLine & "до "
                Cifr2 = 9
                Rezult = Cifr1 * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr2) * Mno
                msgRezult()
                Cifr2 = 77
            End If

            ' With a tolerance given but one band missing, tolerances that have no table show
            ' msgError and stop. Otherwise PoiskR4_1 is called when the first band is missing and
            ' PoiskR4_2 when the second is, with the table for Dopusk. A tolerance in neither
            ' list, such as " 0,5%", leaves the status text set and searches nothing.
            If Cifr1 = 77 And Cifr2 <> 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску (" & Dopusk & "), используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 1%" Then PoiskR4_1(Dop1_R4) : Exit Sub
                If Dopusk = " 2%" Then PoiskR4_1(Dop2_R4) : Exit Sub
                If Dopusk = " 5%" Then PoiskR4_1(Dop5_R4) : Exit Sub
                If Dopusk = " 10%" Then PoiskR4_1(Dop10_R4) : Exit Sub
                If Dopusk = " 20%" Then PoiskR4_1(Dop20) : Exit Sub
            End If

            If Cifr2 = 77 And Cifr1 <> 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 1%" Then PoiskR4_2(Dop1_R4) : Exit Sub
                If Dopusk = " 2%" Then PoiskR4_2(Dop2_R4) : Exit Sub
                If Dopusk = " 5%" Then PoiskR4_2(Dop5_R4) : Exit Sub
                If Dopusk = " 10%" Then PoiskR4_2(Dop10_R4) : Exit Sub
                If Dopusk = " 20%" Then PoiskR4_2(Dop20) : Exit Sub
            End If
        End If


        ' Three-digit parts combine the bands as ((first * 10 + second) * 10 + third) * Mno, so 4,
        ' 7, 5 with Mno 10 give 4750.
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            If Cifr1 <> 77 And Cifr2 <> 77 And Cifr3 <> 77 Then
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                Rezult = Rezult + Cifr3
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = Rezult * Mno
                msgRezult()
                If Dopusk <> "" Then
                    RC_dopusk() ' Nechto delaeT s R
                Else
                    TxtStatus.Text = "Результат может быть ошибочным, т.к. Вы не указали допуск (метка 5), поэтому проверка полученного номинала не проводилась."
                End If
                Exit Sub
            End If

            ' Each of the three range branches sets the missing band to its low and high value (1
            ' and 9, 0 and 9, or 0 and 9). It then restores 77 and exits.
            If Cifr1 = 77 And Cifr2 <> 77 And Cifr3 <> 77 And Dopusk = "" Then
                TxtStatus.Text = "Нет 5-й метки (допуск, %) - программа способна вычислить только диапазон возможных значений."
                TxtR.Text = "От "
                ' With a missing first band, second band 4, third band 7 and Mno 1, the range runs
                ' from 147 to 947.
                Cifr1 = 1
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()

                TxtR.Text = TxtR.Text & vbNewLine & "до "
                Cifr1 = 9
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()
                Cifr1 = 77
                Exit Sub
            End If

            If Cifr2 = 77 And Cifr1 <> 77 And Cifr3 <> 77 And Dopusk = "" Then
                TxtStatus.Text = "Нет 5-й метки (допуск, %) - программа способна вычислить только диапазон возможных значений."
                TxtR.Text = "От "
                Cifr2 = 0
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()
                TxtR.Text = TxtR.Text & vbNewLine & "до "
                Cifr2 = 9
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()
                Cifr2 = 77
                Exit Sub
            End If

            ' With a missing third band, first band 4, second band 7 and Mno 1, the range runs
            ' from 470 to 479.
            If Cifr3 = 77 And Cifr1 <> 77 And Cifr2 <> 77 And Dopusk = "" Then
                TxtStatus.Text = "Нет 5-й метки (допуск, %) - программа способна вычислить только диапазон возможных значений."
                TxtR.Text = "От "
                Cifr3 = 0
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()
                TxtR.Text = TxtR.Text & vbNewLine & "до "
                Cifr3 = 9
                Rezult = Cifr1 * 10
                Rezult = Rezult + Cifr2
                Rezult = Rezult * 10
                If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
                R = (Rezult + Cifr3) * Mno
                msgRezult()
                Cifr3 = 77
                Exit Sub
            End If

            ' This is reached when two or more bands are missing, or with no tolerance; every
            ' one-missing case without a tolerance has already exited. When Dopusk is empty, no
            ' block below matches, so nothing is calculated.
            If Dopusk = "" Then TxtStatus.Text = "Нет нужной для вычислений" & vbNewLine & "метки 5 (допуск, %)."

            ' Each block below handles one pattern of known bands with a tolerance given: _001 is
            ' called for Cifr1 alone, _010 for Cifr2 alone, _011 for Cifr1 and Cifr2, _100 for
            ' Cifr3 alone, _101 for Cifr1 and Cifr3, and _110 for Cifr2 and Cifr3. Three-band
            ' parts use the tables for 0,5 to 10 percent, so " 20%" matches no call here.
            If Cifr1 <> 77 And Cifr2 = 77 And Cifr3 = 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_001(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_001(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_001(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_001(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_001(Dop10) : Exit Sub
            End If
            If Cifr1 = 77 And Cifr2 <> 77 And Cifr3 = 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_010(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_010(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_010(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_010(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_010(Dop10) : Exit Sub
            End If
            If Cifr1 <> 77 And Cifr2 <> 77 And Cifr3 = 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_011(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_011(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_011(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_011(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_011(Dop10) : Exit Sub
            End If

            If Cifr1 = 77 And Cifr2 = 77 And Cifr3 <> 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_100(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_100(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_100(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_100(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_100(Dop10) : Exit Sub
            End If
            If Cifr1 <> 77 And Cifr2 = 77 And Cifr3 <> 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_101(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_101(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_101(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_101(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_101(Dop10) : Exit Sub
            End If

            If Cifr1 = 77 And Cifr2 <> 77 And Cifr3 <> 77 And Dopusk <> "" Then
                If Dopusk = " 3%" Or Dopusk = " 4%" Or Dopusk = " 0,02%" Or Dopusk = " 0,01%" Or Dopusk = " 0,005%" Or Dopusk = " 0,05%" Or Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
                    TxtStatus.Text = msgError
                    Exit Sub
                End If
                TxtStatus.Text = "Указаны не все метки - программа способна вычислить ряд значений номиналов, соответствующих допуску " & Dopusk & ", используя свои таблицы <Допуск - Номинал>."
                If Dopusk = " 0,5%" Then PoiskR5_110(DOP05) : Exit Sub
                If Dopusk = " 1%" Then PoiskR5_110(Dop1) : Exit Sub
                If Dopusk = " 2%" Then PoiskR5_110(Dop2) : Exit Sub
                If Dopusk = " 5%" Then PoiskR5_110(Dop5) : Exit Sub
                If Dopusk = " 10%" Then PoiskR5_110(Dop10) : Exit Sub
            End If

        End If

        ' One-band parts have only Cifr1, so R is that digit times Mno; 3 with Mno 1000 gives
        ' 3000. Rezult holds the digit as text with a leading space. Cifr1 is not tested for 77
        ' here because the checks at the top already stopped types 5, 6 and 7 when it was unset.
        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Then ' 2-chto cifri
            Rezult = " " & Cifr1
            If MnoNet = True Then Mno = 1 'Stepen 10 ^ 0
            R = Cifr1 * Mno

            msgRezult()
        End If

    End Sub
End Class
