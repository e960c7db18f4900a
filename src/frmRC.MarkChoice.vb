' Handles one click on a colour marking in the form's picker. nMet picks the band being set,
' selDetal picks the kind of part, and the clicked code nLabel6 decides what is written to that
' band's labels and to the shared fields Cifr1, Cifr2, Cifr3, Mno, MnoNet, Dopusk, U and tks. Each
' band colours its swatch labels with c and turns its command button red. Bands 0 to 3 also store
' a body colour, mostly only for selDetal 5 and 6, and force PicCe1 to repaint. Code 10 takes a
' reset path: swatches hide, texts clear, the button goes back to CmdR's colour, and for selDetal
' 5 or 6 a del flag is set before a repaint.
Partial Public Class frmRC

#Region "!!!Выбор обозначения - Метки маркировки!!!"
    ''' <summary>
    ''' The band (0 to 5) that Cmd1 to Cmd6 chose, and the parts of the pictured body that
    ''' PicCe1_Paint fills with the colours ClickMetka stores or erases through the del flags.
    ''' </summary>
    Dim nMet As Integer
    ''' <summary>
    ''' Erase requests, one per painted part. ClickMetka clears all four on entry and sets at most
    ''' one of them just before calling PicCe1.Refresh, so a repaint sees only the part being reset
    ''' in the current call.
    ''' </summary>
    Dim delG, delKrug, delPolosa, delKorpus As Boolean
    ''' <summary>
    ''' Last colour chosen for each part of the pictured body. A value stays until another click
    ''' replaces it, because code 10 sets a del flag instead of clearing the colour.
    ''' </summary>
    Dim colKorpus, colKrug, colPolosa, colGolova As Color

    ''' <summary>
    ''' c is used as a Color, and nLabel6 as the clicked code compared against numbers. nMet must
    ''' already hold the band and selDetal the part kind before the call, since both choose every
    ''' branch below. Only one of the six nMet blocks can match a call.
    ''' </summary>
    Private Sub ClickMetka(ByVal c As Object, ByVal nLabel6 As Object)
        ' Vrem starts each call at "0", so in band 1 a code that no branch handles, such as 11 or
        ' 12 for selDetal 5 or 7, puts "0" on the LblCe labels.
        Dim Vrem As String 'Для избыточных показателей

        '----------------Сбрасываем переменную----------------------------
        Vrem = "0"

        ' Clearing the flags first means an erase requested by an earlier reset cannot carry into
        ' this call's repaints.
        delG = False
        delKrug = False
        delPolosa = False
        delKorpus = False

        '!!! Метка 1 - множитель 1
        If nMet = 0 Then
            'Рисование знака возле команды при выборе
            If selDetal = 7 Then
                ' With selDetal 7 the buttons are shifted by one: band 0 lights Cmd2, band 1
                ' lights Cmd3, band 2 lights Cmd4 and band 3 wraps to Cmd1. Otherwise band n
                ' lights Cmd(n+1).
                Cmd2.ForeColor = Color.Red
            Else
                Cmd1.ForeColor = Color.Red
            End If
            ' The four swatches of band 0 take the clicked colour even for code 10. The reset
            ' block below then hides them.
            Label5_0.BackColor = c
            Label7_0.BackColor = c
            Label8_0.BackColor = c
            Label9_0.BackColor = c

            '** Красим весь корпус, если выбраны 7,9 (корпусы с обозначением Безкорпусные)
            '(кроме кода 77 - факт безобозначения)
            If selDetal = 6 Then
                ' Code 10 leaves colKorpus at its previous colour and skips the repaint. The body
                ' is erased instead through delKorpus in the reset block.
                If nLabel6 <> 10 Then
                    colKorpus = c '!При выборе (не 77) в эти переменные сохраняем цвет, для постоянной перерисовки
                    'при открытии или для временных меток
                    PicCe1.Refresh() '  а при обозначении 77 перерисовку корпуса не делаем
                End If
                Label1kv_0.BackColor = c
                Label1kv_0.Visible = True
            End If
            ' selDetal 5 does the same as selDetal 6 above, using Label1m_0 instead of Label1kv_0.
            If selDetal = 5 Then
                If nLabel6 <> 10 Then
                    colKorpus = c
                    PicCe1.Refresh()
                End If
                Label1m_0.BackColor = c
                Label1m_0.Visible = True
            End If
            Label5_0.Visible = True
            Label7_0.Visible = True
            Label8_0.Visible = True
            Label9_0.Visible = True

            ' Label1t_0 is coloured and shown for every selDetal.
            Label1t_0.BackColor = c
            Label1t_0.Visible = True
            '---Считываем обозначение в Cifr1 для 2-цифр, в Cifr2 для 3-цифр----
            Cifr1 = nLabel6
            '-------------------------Вывод 2-х цифр------- c6 безкорпус
            If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or
                              selDetal = 4 Then
                ' For selDetal 0 to 4 the raw code is shown as text, e.g. code 4 shows "4". Code
                ' 10 first shows "10", and the reset block clears it again.
                LblR_0.Text = CStr(Cifr1)
                LblR2_0.Text = CStr(Cifr1)
            End If
            If selDetal = 8 Or selDetal = 9 Then
                LblC_0.Text = CStr(Cifr1)
                LblC2_0.Text = CStr(Cifr1)
            End If
            ' For selDetal 5 and 7 the code indexes a fixed table: code 3 gives 18, code 11 gives
            ' 82 and code 12 gives 68. Code 10 matches no row, so Cifr1 stays 10 until the reset
            ' block sets 77.
            If selDetal = 5 Or selDetal = 7 Then
                If (nLabel6 = 0) Then Cifr1 = 10
                If (nLabel6 = 1) Then Cifr1 = 12
                If (nLabel6 = 2) Then Cifr1 = 15
                If (nLabel6 = 3) Then Cifr1 = 18
                If (nLabel6 = 4) Then Cifr1 = 22
                If (nLabel6 = 5) Then Cifr1 = 27
                If (nLabel6 = 6) Then Cifr1 = 33
                If (nLabel6 = 7) Then Cifr1 = 39
                If (nLabel6 = 8) Then Cifr1 = 47
                If (nLabel6 = 9) Then Cifr1 = 56
                If (nLabel6 = 11) Then Cifr1 = 82
                If (nLabel6 = 12) Then Cifr1 = 68
                '----Отдаем значение ЭПС в  LblCe----------
                LblCe_0.Text = CStr(Cifr1)
                ' The same value goes to the plain, m and t label variants, so whichever is
                ' visible shows it.
                LblCem_0.Text = CStr(Cifr1)
                LblCet_0.Text = CStr(Cifr1)
            End If

            ' For selDetal 6 the table holds the same digits one tenth as large: code 3 gives 1.8
            ' and code 12 gives 6.8.
            If selDetal = 6 Then
                If (nLabel6 = 0) Then Cifr1 = 1
                If (nLabel6 = 1) Then Cifr1 = 1.2
                If (nLabel6 = 2) Then Cifr1 = 1.5
                If (nLabel6 = 3) Then Cifr1 = 1.8
                If (nLabel6 = 4) Then Cifr1 = 2.2
                If (nLabel6 = 5) Then Cifr1 = 2.7
                If (nLabel6 = 6) Then Cifr1 = 3.3
                If (nLabel6 = 7) Then Cifr1 = 3.9
                If (nLabel6 = 8) Then Cifr1 = 4.7
                If (nLabel6 = 9) Then Cifr1 = 5.6
                If (nLabel6 = 11) Then Cifr1 = 8.2
                If (nLabel6 = 12) Then Cifr1 = 6.8
                '----Отдаем значение ЭПС в  LblCe----------
                LblCe_0.Text = CStr(Cifr1)
                LblCeKv_0.Text = CStr(Cifr1)
            End If

            '----------------Нажатие на 77(факт безобозначения)----------------------------
            If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                '----------Рисование знака возле команды при сбросе
                If selDetal = 7 Then
                    ' Restoring CmdR's colour undoes the red mark set at the top of this block,
                    ' with the same selDetal 7 shift.
                    Cmd2.ForeColor = CmdR.ForeColor
                Else
                    Cmd1.ForeColor = CmdR.ForeColor
                End If

                ' For code 10 Cifr1 always ends as 77, overwriting any table value set above.
                Cifr1 = 77
                '-----------Обновляем значение ЭПС в LblR------
                LblR_0.Text = ""
                LblR2_0.Text = ""
                LblC_0.Text = ""
                LblC2_0.Text = ""
                '-----------отключаем все
                Label5_0.Visible = False
                Label8_0.Visible = False 'Множ 1
                Label9_0.Visible = False 'Tolerance 2
                Label7_0.Visible = False 'Tolerance 1
                'Стираем корпус при выборе(не 77-го изделия)
                If selDetal = 6 Or selDetal = 5 Then
                    ' Refresh repaints at once, so delKorpus must be set before it. colKorpus is
                    ' not cleared, so the old colour is kept.
                    delKorpus = True
                    PicCe1.Refresh() 'т.е. graf_Paint()
                End If

                ' The labels of every part kind are cleared whatever selDetal is, so the reset
                ' needs no branch per kind.
                Label1kv_0.Visible = False
                LblCe_0.Text = ""
                LblCeKv_0.Text = ""

                Label1m_0.Visible = False
                LblCem_0.Text = "" 'мета 1 метра

                Label1t_0.Visible = False
                LblCet_0.Text = ""  'метка 1 т/к
            End If
        End If

        '!!!Метка 2 - множитель 2
        If nMet = 1 Then
            'Рисование знака возле команды при выборе
            If selDetal = 7 Then
                ' Button choice is the same shifted scheme as band 0, one position on.
                Cmd3.ForeColor = Color.Red
            Else
                Cmd2.ForeColor = Color.Red
            End If
            Label5_1.BackColor = c
            Label5_1.Visible = True
            Label7_1.BackColor = c
            Label7_1.Visible = True
            Label8_1.BackColor = c
            Label8_1.Visible = True

            Label9_1.BackColor = c
            Label9_1.Visible = True
            Label1t_1.BackColor = c
            Label1t_1.Visible = True
            '-------------------------Вывод 2-х цифр-------вывод мощности
            Cifr2 = nLabel6

            ' для 7 (безкорп m2)
            If selDetal = 5 Then
                ' For selDetal 5, band 1 stores the circle colour, and for selDetal 6 the stripe
                ' colour. Code 10 skips both, so the old colour stays until the erase below.
                If nLabel6 <> 10 Then
                    colKrug = c
                    PicCe1.Refresh() ' для раскраски корпуса для nLabel6 <> 77
                End If
                Label1m_1.BackColor = c
                Label1m_1.Visible = True
            End If
            If selDetal = 6 Then
                If nLabel6 <> 10 Then
                    colPolosa = c
                    PicCe1.Refresh() ' для раскраски корпуса для nLabel6 <> 77
                End If
                Label1kv_1.BackColor = c
                Label1kv_1.Visible = True
            End If
            If selDetal = 0 Or selDetal = 1 Or selDetal = 2 Or selDetal = 3 Or
                              selDetal = 4 Then
                ' For selDetal 0 to 4 the second digit is shown raw, and selDetal 8 and 9 do the
                ' same on the C labels. The 77 written here for code 10 is written again by the
                ' reset block.
                LblR_1.Text = CStr(Cifr2)
                LblR2_1.Text = CStr(Cifr2)
                If nLabel6 = 10 Then       'КНОПКА 77(metka=nLabel6), метка исч.полностью.
                    Cifr2 = 77
                End If
            End If

            If selDetal = 8 Or selDetal = 9 Then
                LblC_1.Text = CStr(Cifr2)
                LblC2_1.Text = CStr(Cifr2)
                If nLabel6 = 10 Then       'КНОПКА 77
                    Cifr2 = 77
                End If
            End If

            ' For selDetal 5 and 7, codes 0 to 7 give Mno as ten to the power of the code, e.g.
            ' code 3 gives Mno 1000 and text "^3". Codes 8 and 9 give 0.01 and 0.1, code 10 sets
            ' MnoNet, and codes 11 and 12 leave Mno unchanged.
            If selDetal = 5 Or selDetal = 7 Then
                ' MnoNet is cleared first, so after this block it is set only by code 10.
                MnoNet = False
                If nLabel6 < 8 Then
                    Mno = 10 ^ (Cifr2)
                    Vrem = "^" & Cifr2
                End If
                If (nLabel6 = 8) Then
                    Mno = 0.01
                    Vrem = CStr(Mno)
                End If
                If (nLabel6 = 9) Then
                    Mno = 0.1
                    Vrem = CStr(Mno)
                End If
                If (nLabel6 = 10) Then MnoNet = True
                LblCe_1.Text = Vrem
                LblCem_1.Text = Vrem
                LblCet_1.Text = Vrem
            End If

            ' selDetal 6 adds six to the power: code 2 gives Mno 10^8 and text "^8". Codes 8 and 9
            ' give 10^4 and 10^5.
            If selDetal = 6 Then
                MnoNet = False
                If nLabel6 < 8 Then
                    Mno = 10 ^ (Cifr2 + 6)
                    Vrem = "^" & (Cifr2 + 6)
                End If
                If (nLabel6 = 8) Then
                    Mno = 10 ^ (4)
                    Vrem = "^4"
                End If
                If (nLabel6 = 9) Then
                    Mno = 10 ^ (5)
                    Vrem = "^5"
                End If
                If (nLabel6 = 10) Then MnoNet = True
                LblCe_1.Text = Vrem
                LblCeKv_1.Text = Vrem
            End If

            '----------Рисование знака возле команды при сбросе

            If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                'Рисование знака возле команды при сбросе
                If selDetal = 7 Then
                    ' Restores the button colour with the same selDetal 7 shift that was used when
                    ' it was lit.
                    Cmd3.ForeColor = CmdR.ForeColor
                Else
                    Cmd2.ForeColor = CmdR.ForeColor
                End If

                Cifr2 = 77
                '-----------отключаем все

                Label5_1.Visible = False
                ' Band 1's labels for all part kinds are cleared together, whichever kind is
                ' active.
                LblR_1.Text = ""
                Label8_1.Visible = False
                Label9_1.Visible = False
                LblC_1.Text = ""
                LblC2_1.Text = ""
                Label7_1.Visible = False
                LblR2_1.Text = ""
                Label1kv_1.Visible = False
                LblCe_1.Text = ""
                LblCeKv_1.Text = ""
                Label1m_1.Visible = False
                LblCem_1.Text = ""
                'Стираем круг при выборе(для 7 - 77го изделия)
                If selDetal = 5 Then
                    ' The circle is erased for selDetal 5 and the stripe for selDetal 6, matching
                    ' the colour the top of this block stored for each kind.
                    delKrug = True
                    PicCe1.Refresh()
                End If
                'Стираем полосу при выборе(для 9 - 77го изделия)
                If selDetal = 6 Then
                    delPolosa = True
                    PicCe1.Refresh() 'т.е. graf_Paint()
                End If

                Label1t_1.Visible = False
                LblCet_1.Text = "" 'метка 1 т/к
            End If
        End If

        '!!!Метка 3 - Выводы
        If nMet = 2 Then
            'Рисование знака возле команды при выборе
            If selDetal = 7 Then
                ' Button choice follows the selDetal 7 shift: Cmd4 instead of Cmd3.
                Cmd4.ForeColor = Color.Red
            Else
                Cmd3.ForeColor = Color.Red
            End If
            Label5_2.BackColor = c
            Label5_2.Visible = True
            Label7_2.BackColor = c
            Label7_2.Visible = True
            Label8_2.BackColor = c
            Label8_2.Visible = True
            Label9_2.BackColor = c
            Label9_2.Visible = True

            Label1t_2.BackColor = c
            Label1t_2.Visible = True

            'для selDetal = 5
            If selDetal = 5 Then
                If nLabel6 <> 10 Then
                    ' selDetal 5 stores the head colour here. selDetal 6 stores the circle colour
                    ' instead and shows both Label1m_2 and Label1kv_2.
                    colGolova = c
                    PicCe1.Refresh() ' для раскраски корпуса для nLabel6 <> 77
                End If
                Label1m_2.BackColor = c
                Label1m_2.Visible = True
            End If

            'для selDetal = 6
            If selDetal = 6 Then
                If nLabel6 <> 10 Then
                    colKrug = c
                    PicCe1.Refresh() ' для раскраски корпуса для nLabel6 <> 77
                End If
                Label1m_2.BackColor = c
                Label1m_2.Visible = True
                Label1kv_2.BackColor = c
                Label1kv_2.Visible = True
            End If

            '------------------используем при последоват. выводному конденсатору и трубки----------------
            If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                Cifr3 = nLabel6             'Считываем обоз. в Cifr1 для 2-цифр, в Cifr2 для 3-цифр
                ' The same raw digit goes to both the R and C label sets, so either variant shows
                ' it.
                LblR_2.Text = CStr(Cifr3)
                LblR2_2.Text = CStr(Cifr3)
                LblC_2.Text = CStr(Cifr3)
                LblC2_2.Text = CStr(Cifr3)
                If (nLabel6 = 10) Then
                    Cifr3 = 77
                End If
            End If

            ' For selDetal 0, 1, 4 and 8, band 2 is a power of ten: code 5 gives Mno 100000 and
            ' text "^5", and code 11 gives 0.1. Code 12 gives 0.01, or 0.1 for selDetal 4. Code 10
            ' only sets MnoNet and leaves the text for the reset to clear.
            If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
                ' приведение резисторов к величине 0,1 - 0,01
                MnoNet = False
                If nLabel6 < 10 Then
                    Mno = 10 ^ (nLabel6)
                    LblR_2.Text = "^" & nLabel6
                    LblR2_2.Text = "^" & nLabel6
                    LblC_2.Text = "^" & nLabel6
                    LblC2_2.Text = "^" & nLabel6
                End If
                If (nLabel6 = 11) Then
                    Mno = 0.1
                    LblR_2.Text = CStr(Mno)
                    LblR2_2.Text = CStr(Mno)
                    LblC_2.Text = CStr(Mno)
                    LblC2_2.Text = CStr(Mno)
                End If
                If (nLabel6 = 12) Then
                    Mno = 0.01
                    If selDetal = 4 Then Mno = 0.1
                    LblR_2.Text = CStr(Mno)
                    LblR2_2.Text = CStr(Mno)
                    LblC_2.Text = CStr(Mno)
                    LblC2_2.Text = CStr(Mno)
                End If
                If (nLabel6 = 10) Then MnoNet = True
            End If
            '------------КОНЕЦ-------------------------------

            '----------------------------используем при последоват. выводному конденсатору
            If selDetal = 5 Then
                ' For selDetal 5, band 2 picks a voltage string into U, e.g. code 1 gives "  6,3
                ' В" and code 8 gives "  3,2 В". Code 10 gives a single space.
                If (nLabel6 = 0) Then U = "  4 В"
                If (nLabel6 = 1) Then U = "  6,3 В"
                If (nLabel6 = 2) Then U = "  10 В"
                If (nLabel6 = 3) Then U = "  16 В"
                If (nLabel6 = 4) Then U = "  40 В"
                If (nLabel6 = 5) Then U = "  25 В"
                If (nLabel6 = 6) Then U = "  32 В"
                If (nLabel6 = 7) Then U = "  50 В"
                If (nLabel6 = 8) Then U = "  3,2 В"
                If (nLabel6 = 9) Then U = "  63 В"
                If (nLabel6 = 11) Then U = "  1,6 В"
                If (nLabel6 = 12) Then U = "  2,5 В"
                If (nLabel6 = 10) Then U = " "
                ' LTrim drops the leading spaces only on the labels, and U keeps them. The text
                ' goes to LblCe_3, which band 3 also writes for selDetal 6 and 7.
                LblCe_3.Text = LTrim(U) 'метка 1-ЭПС M1
                LblCem_2.Text = LTrim(U) 'метка 1 метра M2
            End If

            ' Only codes 0, 7, 8, 9 and 10 set Dopusk here. Any other code leaves the earlier
            ' Dopusk value on these labels.
            If selDetal = 6 Or selDetal = 7 Then
                If (nLabel6 = 0) Then Dopusk = " 20%"
                If (nLabel6 = 7) Then Dopusk = " -20 +50%"
                If (nLabel6 = 8) Then Dopusk = " -20 +80%"
                If (nLabel6 = 9) Then Dopusk = " 10%"
                If (nLabel6 = 10) Then Dopusk = ""
                LblCe_2.Text = LTrim(Dopusk)
                LblCeKv_2.Text = LTrim(Dopusk)
                LblCet_2.Text = LTrim(Dopusk)
            End If

            '----------Рисование знака возле команды при сбросе
            If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                ' selDetal 5 erases the head and selDetal 6 erases the circle, matching the
                ' colours stored at the top of this block.
                If selDetal = 5 Then
                    delG = True
                    PicCe1.Refresh()
                End If

                If selDetal = 6 Then
                    delKrug = True
                    PicCe1.Refresh() 'т.е. graf_Paint()
                End If
                'Рисование знака возле команды при сбросе
                If selDetal = 7 Then
                    Cmd4.ForeColor = CmdR.ForeColor
                Else
                    Cmd3.ForeColor = CmdR.ForeColor
                End If

                '-----------отключаем все
                Label5_2.Visible = False
                LblR_2.Text = ""
                Label8_2.Visible = False
                Label9_2.Visible = False
                LblC_2.Text = ""
                LblC2_2.Text = ""
                Label7_2.Visible = False
                LblR2_2.Text = ""
                Label1kv_2.Visible = False
                LblCe_2.Text = ""
                LblCeKv_2.Text = ""

                Label1m_2.Visible = False
                LblCem_2.Text = ""
                Label1t_2.Visible = False
                LblCet_2.Text = "" 'метка 1 т/к
            End If

        End If

        '!!!Метка 4 - Допуск
        If nMet = 3 Then
            'Рисование знака возле команды при выборе
            If selDetal = 7 Then
                ' With selDetal 7, band 3 lights Cmd1, which closes the shift used by bands 0 to
                ' 2.
                Cmd1.ForeColor = Color.Red
            Else
                Cmd4.ForeColor = Color.Red
            End If
            Label5_3.BackColor = c
            Label5_3.Visible = True
            Label7_3.BackColor = c
            Label7_3.Visible = True
            Label8_3.BackColor = c
            Label8_3.Visible = True
            Label9_3.BackColor = c
            Label9_3.Visible = True
            '----------------Головка---------------------
            If nLabel6 <> 10 Then
                colGolova = c
                PicCe1.Refresh() ' для раскраски головки для nLabel6 <> 77
            End If
            Label1kv_3.BackColor = c
            Label1kv_3.Visible = True
            Label1t_3.BackColor = c
            Label1t_3.Visible = True

            '--------------------используем при последоват. выводному конденсатору
            If selDetal = 1 Or selDetal = 8 Or selDetal = 4 Then
                If (nLabel6 = 0) Then
                    Dopusk = " 0,005%"
                    Vrem = ""
                End If
                If (nLabel6 = 1) Then
                    Dopusk = " 1%"
                    Vrem = Dop1
                End If
                If (nLabel6 = 2) Then
                    Dopusk = " 2%"
                    Vrem = Dop2
                End If
                If (nLabel6 = 3) Then
                    Dopusk = " 0,01%"
                    Vrem = ""
                End If
                If (nLabel6 = 4) Then
                    Dopusk = " 0,02%"
                    Vrem = ""
                End If
                If (nLabel6 = 5) Then
                    Dopusk = " 0,5%"
                    Vrem = DOP05
                End If
                If (nLabel6 = 6) Then Dopusk = " 0,25%"
                If (nLabel6 = 7) Then Dopusk = " 0,1%"
                If (nLabel6 = 8) Then Dopusk = " 0,05%"
                If (nLabel6 = 11) Then
                    Dopusk = " 5%"
                    Vrem = Dop5_R4
                End If

                If (nLabel6 = 12) Then
                    Dopusk = " 10%"
                    Vrem = Dop10_R4
                End If
                ' Code 10 blanks Dopusk, and the reset block then clears these labels as well.
                If (nLabel6 = 10) Then Dopusk = ""

                LblR_3.Text = LTrim(Dopusk)
                LblR2_3.Text = LTrim(Dopusk)
                LblC_3.Text = LTrim(Dopusk)
                LblC2_3.Text = LTrim(Dopusk)
            End If

            ' selDetal 4 has already run the block above, then overrides codes 3 and 4 and
            ' rewrites only LblR_3. So code 3 ends with "3%" on LblR_3 but "0,01%" on LblR2_3,
            ' LblC_3 and LblC2_3.
            If selDetal = 4 Then
                If (nLabel6 = 3) Then Dopusk = " 3%"
                If (nLabel6 = 4) Then Dopusk = " 4%"
                If (nLabel6 = 7) Then Dopusk = " 0,1%"
                If (nLabel6 = 8) Then Dopusk = " 0,05%"

                LblR_3.Text = LTrim(Dopusk)
            End If
            '-----------------------------------------

            'используем при последоват. выводному конденсатору
            If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                ' приведение резисторов к величине 0,1 - 0,01
                MnoNet = False
                ' For selDetal 2, 3 and 9, band 3 carries the power of ten that band 2 gives the
                ' other kinds, e.g. code 4 gives Mno 10000. Code 12 gives 0.01 here for every
                ' kind.
                If nLabel6 < 10 Then
                    Mno = 10 ^ (nLabel6)
                    LblR_3.Text = "^" & nLabel6
                    LblR2_3.Text = "^" & nLabel6
                    LblC_3.Text = "^" & nLabel6
                    LblC2_3.Text = "^" & nLabel6
                End If
                If (nLabel6 = 11) Then
                    Mno = 0.1
                    LblR_3.Text = CStr(Mno)
                    LblR2_3.Text = CStr(Mno)
                    LblC_3.Text = CStr(Mno)
                    LblC2_3.Text = CStr(Mno)
                End If
                If (nLabel6 = 12) Then
                    Mno = 0.01
                    LblR_3.Text = CStr(Mno)
                    LblR2_3.Text = CStr(Mno)
                    LblC_3.Text = CStr(Mno)
                    LblC2_3.Text = CStr(Mno)

                End If
                If (nLabel6 = 10) Then MnoNet = True
            End If
            'конец------------ используем при последоват. выводному конденсатору

            If selDetal = 6 Or selDetal = 7 Then
                ' Same voltage table that band 2 uses for selDetal 5, applied here to selDetal 6
                ' and 7 and written to band 3's labels.
                If (nLabel6 = 0) Then U = "  4 В"
                If (nLabel6 = 1) Then U = "  6,3 В"
                If (nLabel6 = 2) Then U = "  10 В"
                If (nLabel6 = 3) Then U = "  16 В"
                If (nLabel6 = 4) Then U = "  40 В"
                If (nLabel6 = 5) Then U = "  25 В"
                If (nLabel6 = 6) Then U = "  32 В"
                If (nLabel6 = 7) Then U = "  50 В"
                If (nLabel6 = 8) Then U = "  3,2 В"
                If (nLabel6 = 9) Then U = "  63 В"
                If (nLabel6 = 11) Then U = "  1,6 В"
                If (nLabel6 = 12) Then U = "  2,5 В"
                If (nLabel6 = 10) Then U = " "
                LblCe_3.Text = LTrim(U)
                LblCeKv_3.Text = LTrim(U)
                LblCet_3.Text = LTrim(U)
            End If

            '----------Рисование знака возле команды при сбросе
            If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                '--------------------Стираем головку при выборе(для 7 - 77го изделия)-----------------
                If selDetal = 6 Then
                    ' Only selDetal 6 erases the head here, although colGolova was stored above
                    ' for every kind.
                    delG = True
                    PicCe1.Refresh() '   или graf_Paint()
                End If

                'Рисование знака возле команды при сбросе
                If selDetal = 7 Then
                    Cmd1.ForeColor = CmdR.ForeColor
                Else
                    Cmd4.ForeColor = CmdR.ForeColor
                End If

                '-----------отключаем все
                Label5_3.Visible = False
                LblR_3.Text = ""
                Label8_3.Visible = False
                Label9_3.Visible = False
                LblC_3.Text = ""
                LblC2_3.Text = ""
                Label7_3.Visible = False
                LblR2_3.Text = ""
                LblCe_3.Text = ""
                LblCeKv_3.Text = ""
                Label1kv_3.Visible = False
                Label1t_3.Visible = False

                LblCet_3.Text = "" 'метка 1 т/к
            End If
        End If

        '!!!Метка 5 - ТКС
        If nMet = 4 Then
            ' Band 4 always lights Cmd5, with no selDetal 7 shift.
            Cmd5.ForeColor = Color.Red

            Label5_4.BackColor = c
            Label5_4.Visible = True
            Label7_4.BackColor = c
            Label7_4.Visible = True
            Label8_4.BackColor = c
            Label8_4.Visible = True
            Label9_4.BackColor = c
            Label9_4.Visible = True

            '--------------------используем при последоват. выводному конденсатору---------
            If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
                ' These repeat, for the same two labels, the colour and visibility set just above.
                Label5_4.BackColor = c
                Label5_4.Visible = True
                Label7_4.BackColor = c
                Label7_4.Visible = True
                ' The tolerance table matches band 3's, except that codes 11 and 12 copy Dop5 and
                ' Dop10 into Vrem.
                If (nLabel6 = 0) Then
                    Dopusk = " 0,005%"
                    Vrem = ""
                End If
                If (nLabel6 = 1) Then
                    Dopusk = " 1%"
                    Vrem = Dop1
                End If
                If (nLabel6 = 2) Then
                    Dopusk = " 2%"
                    Vrem = Dop2
                End If
                If (nLabel6 = 3) Then
                    Dopusk = " 0,01%"
                    Vrem = ""
                End If
                If (nLabel6 = 4) Then
                    Dopusk = " 0,02%"
                    Vrem = ""
                End If
                If (nLabel6 = 5) Then
                    Dopusk = " 0,5%"
                    Vrem = DOP05
                End If
                If (nLabel6 = 6) Then Dopusk = " 0,25%"
                If (nLabel6 = 7) Then Dopusk = " 0,1%"
                If (nLabel6 = 8) Then Dopusk = " 0,05%"
                If (nLabel6 = 11) Then
                    Dopusk = " 5%"
                    Vrem = Dop5
                End If
                If (nLabel6 = 12) Then
                    Dopusk = " 10%"
                    Vrem = Dop10
                End If
                ' Code 10 hides two swatches here, and the reset block below hides all four.
                If (nLabel6 = 10) Then
                    Dopusk = ""
                    Label5_4.Visible = False
                    Label7_4.Visible = False
                End If

                LblR_4.Text = LTrim(Dopusk)
                LblR2_4.Text = LTrim(Dopusk)
                LblC_4.Text = LTrim(Dopusk)
                LblC2_4.Text = LTrim(Dopusk)
            End If
            'конец------------ используем при последоват. выводному конденсатору
            'Вывод Tks
            If selDetal = 8 Then
                ' For selDetal 8 the code picks a coefficient label into U. Codes 8, 11 and 12
                ' match no row, so U keeps its last value and LblC_4 shows that.
                If (nLabel6 = 0) Then U = "  МПО, Н10"
                If (nLabel6 = 1) Then U = "  М33"
                If (nLabel6 = 2) Then U = "  М75, Н20"
                If (nLabel6 = 3) Then U = "  М150"
                If (nLabel6 = 4) Then U = "  М220"
                If (nLabel6 = 5) Then U = "  М330, Н30"
                If (nLabel6 = 6) Then U = "  М470, Н50"
                If (nLabel6 = 7) Then U = "  М750, Н70"
                If (nLabel6 = 9) Then U = " Н90"

                LblC_4.Text = LTrim(U)
                LblC2_4.Text = LTrim(U)

            End If
            '----------Рисование знака возле команды при сбросе

            If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                'Рисование знака возле команды при сбросе
                Cmd5.ForeColor = CmdR.ForeColor

                '-----------отключаем все
                Label5_4.Visible = False
                LblR_4.Text = ""
                Label8_4.Visible = False
                Label9_4.Visible = False
                LblC_4.Text = ""
                LblC2_4.Text = ""
                Label7_4.Visible = False
                LblR2_4.Text = ""
            End If
        End If

        '!!!Метка 6 - ТК2
        If nMet = 5 Then
            ' tks is blanked first, so for selDetal 3 a code missing from the table, such as 0, 5
            ' or 8, leaves the labels empty.
            tks = ""
            Cmd6.ForeColor = Color.Red
            Label5_5.BackColor = c
            Label5_5.Visible = True
            Label7_5.BackColor = c
            Label7_5.Visible = True
            Label8_5.BackColor = c
            Label8_5.Visible = True
            Label9_5.BackColor = c
            Label9_5.Visible = True
            '*****ТКС-ниже
            If selDetal = 3 Then
                ' Example: code 4 gives " 25 %/C", and after LTrim the labels show "25 %/C".
                If (nLabel6 = 1) Then tks = " 100 %/C"
                If (nLabel6 = 2) Then tks = " 50 %/C"
                If (nLabel6 = 3) Then tks = " 15 %/C"
                If (nLabel6 = 4) Then tks = " 25 %/C"
                If (nLabel6 = 6) Then tks = " 10 %/C"
                If (nLabel6 = 7) Then tks = " 5 %/C"
                If (nLabel6 = 9) Then tks = " 1 %/C"
                ' For selDetal 3, code 10 resets inside this branch and hides only Label5_5 and
                ' Label7_5. For kinds other than 3 and 9, code 10 on band 5 leaves the swatches
                ' and the red button as they are.
                If (nLabel6 = 10) Then
                    Cmd6.ForeColor = CmdR.ForeColor
                    tks = ""

                    Label5_5.Visible = False
                    Label7_5.Visible = False
                End If
                LblR2_5.Text = LTrim(tks)
                LblR_5.Text = LTrim(tks)
            End If

            If selDetal = 9 Then
                ' Same coefficient table as band 4 uses for selDetal 8, plus code 10 mapped to a
                ' single space.
                If (nLabel6 = 0) Then U = "  МПО, Н10"
                If (nLabel6 = 1) Then U = "  М33"
                If (nLabel6 = 2) Then U = "  М75, Н20"
                If (nLabel6 = 3) Then U = "  М150"
                If (nLabel6 = 4) Then U = "  М220"
                If (nLabel6 = 5) Then U = "  М330, Н30"
                If (nLabel6 = 6) Then U = "  М470, Н50"
                If (nLabel6 = 7) Then U = "  М750, Н70"
                If (nLabel6 = 9) Then U = " Н90"
                If (nLabel6 = 10) Then U = " "

                LblC_5.Text = LTrim(U)
                LblC2_5.Text = LTrim(U)

                '----------Рисование знака возле команды при сбросе

                If nLabel6 = 10 Then  'КНОПКА 77, МЕТКИ ИСЧЕЗАЮТ С ЭКРАНА
                    'Рисование знака возле команды при сбросе
                    Cmd6.ForeColor = CmdR.ForeColor

                    '-----------отключаем все
                    Label8_5.Visible = False
                    ' For selDetal 9 the reset hides only Label8_5 and Label9_5, while Label5_5
                    ' and Label7_5 stay visible with the clicked colour.
                    LblC_5.Text = ""
                    Label9_5.Visible = False

                    LblC2_5.Text = "" 'метка 1 т/к
                End If
            End If 'девятка

        End If

    End Sub
#End Region

End Class
