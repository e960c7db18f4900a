' Drives the form's colour-band picker: buttons Cmd1–Cmd6 choose which band is being entered, and
' the Label6_* labels are recaptioned with what each colour means for that band and the part type
' in selDetal. Each click handler follows the same order: it resets GroupBox5's title, highlights
' its own button, sets the band index nMet and calls AllMetkiShow. It then hides or recaptions
' labels by part type and, when ChkGost is checked and digits are already known (Cifr1–Cifr3 not
' 77), calls a Poisk routine to narrow the colours to those in a standard series. Clean returns
' this shared state to its start values and then presses Cmd1 again.
Partial Public Class frmRC

    ''' <summary>
    ''' Captions Label6_0..Label6_9 with digits 0–9 in colour order and appends ", номинал" to the
    ''' title. Visibility and Label6_11/Label6_12 are left alone, so callers set those themselves.
    ''' </summary>
    Public Sub Nadpis1()
        ' Callers first set GroupBox5.Text to the band name, so the suffix appears only once and
        ' does not pile up across clicks.
        GroupBox5.Text = GroupBox5.Text & ", номинал"
        Label6_0.Text = "0 Чёрный"
        Label6_1.Text = "1 Коричневый"
        Label6_2.Text = "2 Красный"
        Label6_3.Text = "3 Оранжевый"
        Label6_4.Text = "4 Жёлтый"
        Label6_5.Text = "5 Зелёный"
        Label6_6.Text = "6 Синий"
        Label6_7.Text = "7 Фиолет."
        Label6_8.Text = "8 Серый"
        Label6_9.Text = "9 Белый"
    End Sub

    ''' <summary>
    ''' Captions the multiplier band: digits become powers of ten, and gold and silver become x0,1
    ''' and x0,01. The part-specific blocks below then override some of these.
    ''' </summary>
    Public Sub Nadpis2()
        GroupBox5.Text = GroupBox5.Text & ", множ-ель"
        Label6_0.Text = "x 1 Чёрный"
        Label6_1.Text = "x 10 Коричневый"
        Label6_2.Text = "x 100 Красный"
        Label6_3.Text = "x 1000 Оранжевый"
        Label6_4.Text = "x 10^4 Жёлтый"
        Label6_5.Text = "x 10^5 Зелёный"
        Label6_6.Text = "x 10^6 Синий"
        Label6_7.Text = "x 10^7 Фиолет."
        Label6_8.Text = "x 10^8 Серый"
        Label6_9.Text = "x 10^9 Белый"
        Label6_11.Text = "x 0,1 Золотистый"
        Label6_12.Text = "x 0,01 Серебристый"

        ' For part 4, only black to yellow (x1..x10^4) and silver are left, and silver is
        ' recaptioned x0,1 because gold is hidden.
        If selDetal = 4 Then
            Label6_5.Visible = False
            Label6_6.Visible = False
            Label6_7.Visible = False
            Label6_8.Visible = False
            Label6_9.Visible = False
            Label6_11.Visible = False
            Label6_12.Text = "x 0,1 Серебристый"
        End If

        ' Parts 5, 6 and 7 reuse grey and white as the fractional multipliers x0,01 and x0,1.
        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Then
            Label6_8.Text = "x 0,01 Серый"
            Label6_9.Text = "x 0,1 Белый"
        End If
    End Sub

    ''' <summary>
    ''' Captions the tolerance band. Label6_9 (white) gets no caption here, so Cmd4 and Cmd5 hide it
    ''' after calling this.
    ''' </summary>
    Public Sub Nadpis3()
        GroupBox5.Text = GroupBox5.Text & ", допуск"
        Label6_0.Text = "0,005% Чёрный"
        Label6_1.Text = "1% Коричневый"
        Label6_2.Text = "2% Красный"
        Label6_3.Text = "0,01% Оранжевый"
        Label6_4.Text = "0,02% Жёлтый"
        Label6_5.Text = "0,5% Зелёный"
        Label6_6.Text = "0,25% Синий"
        Label6_7.Text = "0,1% Фиолет."
        Label6_8.Text = "0,05% Серый"
        Label6_11.Text = "5% Золотистый"
        Label6_12.Text = "10% Серебристый"

        ' Part 4 gives orange and yellow 3% and 4% and drops blue, green and white from the
        ' choice.
        If selDetal = 4 Then
            Label6_3.Text = "3% Оранжевый"
            Label6_4.Text = "4% Жёлтый"
            Label6_5.Visible = False
            Label6_6.Visible = False
            Label6_9.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Captions the temperature-coefficient band. It also sets visibility itself: Label6_0 is
    ''' shown, and Label6_8, Label6_11 and Label6_12, which get no caption here, are hidden.
    ''' </summary>
    Public Sub Nadpis4()
        GroupBox5.Text = GroupBox5.Text & ", ТКЕ"
        Label6_0.Text = "МПО, Н10 Чёрный"
        Label6_1.Text = "М33 Коричневый"
        Label6_2.Text = "М75, Н20 Красный"
        Label6_3.Text = "М150 Оранжевый"
        Label6_4.Text = "М220 Жёлтый"
        Label6_5.Text = "М330, Н30 Зелёный"
        Label6_6.Text = "М470, Н50 Синий"
        Label6_7.Text = "М750, Н70 Фиолет."
        Label6_9.Text = "Н90 Белый"
        Label6_0.Visible = True
        Label6_8.Visible = False
        Label6_11.Visible = False
        Label6_12.Visible = False
    End Sub

    ''' <summary>
    ''' Captions all twelve labels with a series of two-digit values. Gold carries 82 and silver 68,
    ''' so the two extra colours are not in ascending order.
    ''' </summary>
    Public Sub Nadpis5()
        GroupBox5.Text = GroupBox5.Text & ", номинал"
        Label6_0.Text = "10 Чёрный"
        Label6_1.Text = "12 Коричневый"
        Label6_2.Text = "15 Красный"
        Label6_3.Text = "18 Оранжевый"
        Label6_4.Text = "22 Жёлтый"
        Label6_5.Text = "27 Зелёный"
        Label6_6.Text = "33 Синий"
        Label6_7.Text = "39 Фиолет."
        Label6_8.Text = "47 Серый"
        Label6_9.Text = "56 Белый"
        Label6_11.Text = "82 Золотистый"
        Label6_12.Text = "68 Серебристый"
    End Sub

    ''' <summary>
    ''' Gives the same series as Nadpis5 with a decimal comma (1,0 to 8,2), keeping the same
    ''' colour-to-value pairing, including gold 8,2 and silver 6,8.
    ''' </summary>
    Public Sub NadpisCe4_1()
        GroupBox5.Text = GroupBox5.Text & ", номинал"
        Label6_0.Text = "1,0 Чёрный"
        Label6_1.Text = "1,2 Коричневый"
        Label6_2.Text = "1,5 Красный"
        Label6_3.Text = "1,8 Оранжевый"
        Label6_4.Text = "2,2 Жёлтый"
        Label6_5.Text = "2,7 Зелёный"
        Label6_6.Text = "3,3 Синий"
        Label6_7.Text = "3,9 Фиолет."
        Label6_8.Text = "4,7 Серый"
        Label6_9.Text = "5,6 Белый"
        Label6_11.Text = "8,2 Золотистый"
        Label6_12.Text = "6,8 Серебристый"
    End Sub

    ''' <summary>
    ''' Captions only Label6_0..Label6_9. Cmd2 hides Label6_11 and Label6_12 before calling it. Grey
    ''' and white hold 10^4 and 10^5, below black's 10^6.
    ''' </summary>
    Public Sub NadpisCe4_2()
        GroupBox5.Text = GroupBox5.Text & ", множ-ель"
        Label6_0.Text = "x 10^6 Чёрный"
        Label6_1.Text = "x 10^7 Коричневый"
        Label6_2.Text = "x 10^8 Красный"
        Label6_3.Text = "x 10^9 Оранжевый"
        Label6_4.Text = "x 10^10 Жёлтый"
        Label6_5.Text = "x 10^11 Зелёный"
        Label6_6.Text = "x 10^12 Синий"
        Label6_7.Text = "x 10^13 Фиолет."
        Label6_8.Text = "x 10^4 Серый"
        Label6_9.Text = "x 10^5 Белый"
    End Sub
    ''' <summary>
    ''' Captions only four labels (black, violet, grey, white). Its callers, Cmd3 for part 6 and
    ''' Cmd4 for part 7, hide the other eight labels first.
    ''' </summary>
    Public Sub NadpisCe4_3()
        GroupBox5.Text = GroupBox5.Text & ", допуск"
        Label6_0.Text = "20% Чёрный"
        Label6_7.Text = "-20...+50% Фиолет."
        Label6_8.Text = "-20...+80% Серый"
        Label6_9.Text = "10% Белый"
    End Sub

    ''' <summary>
    ''' Captions all twelve labels with voltages. Green and blue each carry two alternative values.
    ''' </summary>
    Public Sub Nadpis7()
        GroupBox5.Text = GroupBox5.Text & ", напряж-ие"
        Label6_0.Text = "4В Чёрный"
        Label6_1.Text = "6,3В Коричневый"
        Label6_2.Text = "10В Красный"
        Label6_3.Text = "16В Оранжевый"
        Label6_4.Text = "40В Жёлтый"
        Label6_5.Text = "25 или 20В Зелёный"
        Label6_6.Text = "32 или 30В Синий"
        Label6_7.Text = "50В Фиолет."
        Label6_8.Text = "3,2В Серый"
        Label6_9.Text = "63В Белый"
        Label6_11.Text = "1,6В Золотистый"
        Label6_12.Text = "2,5В Серебристый"
    End Sub
    ''' <summary>
    ''' Captions seven labels. Cmd6 hides exactly the five it leaves uncaptioned: 0, 5, 8, 11 and
    ''' 12.
    ''' </summary>
    Public Sub Nadpis8()
        GroupBox5.Text = GroupBox5.Text & ", ТКС"
        Label6_1.Text = "100%/C Коричневый"
        Label6_2.Text = "50%/C Красный"
        Label6_3.Text = "15%/C Оранжевый"
        Label6_4.Text = "25%/C Жёлтый"
        Label6_6.Text = "10%/C Синий"
        Label6_7.Text = "5%/C Фиолет."
        Label6_9.Text = "1%/C Белый"
    End Sub

    ''' <summary>
    ''' Chooses the first band. It hides or filters colours by part type, and for parts 5–7 it exits
    ''' early with that part's own captions.
    ''' </summary>
    Private Sub Cmd1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd1.Click
        GroupBox5.Text = "Меткa 1"
        Cmd1.BackColor = Color.GreenYellow ''Меткa 1 окрашена
        Cmd2.BackColor = CmdR.BackColor
        Cmd3.BackColor = CmdR.BackColor
        Cmd4.BackColor = CmdR.BackColor
        Cmd5.BackColor = CmdR.BackColor
        Cmd6.BackColor = CmdR.BackColor
        ' This is the band index for the first button. Part 7 changes it to 3 below.
        nMet = 0

        Call AllMetkiShow() 'Label6_0.Visible = True

        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
            Label6_0.Visible = False
            Label6_11.Visible = False      'Label6_11 is "s" and Label6_12 "A" on label6_0 for 4th tab
            Label6_12.Visible = False
            If ChkGost.Checked = True Then  'проверяем Чекбокс
                ' 77 is the "no colour chosen" value set by Clean. Once the second digit is known,
                ' Poisk4a narrows the first-digit colours to values that occur in the series
                ' string.
                If Cifr2 <> 77 Then Poisk4a()
                ' If part 0 has no second digit yet, a fixed set of first-digit colours is hidden
                ' instead.
                If Cifr2 = 77 And selDetal = 0 Then
                    Label6_5.Visible = False
                    Label6_7.Visible = False
                    Label6_8.Visible = False
                    Label6_9.Visible = False
                End If
            End If
        End If

        ' The Poisk5 variant depends on which of the second and third digits are already known. If
        ' neither is known, no filtering happens.
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Label6_11.Visible = False
            Label6_12.Visible = False
            Label6_0.Visible = False
            If ChkGost.Checked = True Then   'проверяем Чекбокс
                If Cifr2 <> 77 And Cifr3 = 77 Then Poisk5a()
                If Cifr2 = 77 And Cifr3 <> 77 Then Poisk5b()
                If Cifr2 <> 77 And Cifr3 <> 77 Then Poisk5ab()
            End If
        End If

        ' Parts 5–7 use their own caption sets, and Exit Sub keeps Nadpis1 from overwriting them.
        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Then
            If selDetal = 5 Then Nadpis5()
            If selDetal = 6 Then NadpisCe4_1()
            If selDetal = 7 Then
                ' For part 7 the buttons map to shifted band indexes: Cmd1→3 (voltage), Cmd2→0,
                ' Cmd3→1, Cmd4→2.
                nMet = 3
                Nadpis7()
            End If
            Exit Sub
        End If 'ELSE - не выполняется

        ' Nadpis1 only changes captions, so the visibility chosen above, including any Poisk
        ' filtering, stays in place.
        Nadpis1()
    End Sub

    ''' <summary>
    ''' Chooses the second band. It mirrors Cmd1 but filters against the first digit (Cifr1), and
    ''' for parts 0/1/4/8 it leaves Label6_0 visible.
    ''' </summary>
    Private Sub Cmd2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd2.Click
        GroupBox5.Text = "Меткa 2"
        Cmd1.BackColor = CmdR.BackColor
        Cmd2.BackColor = Color.GreenYellow 'Меткa 2 окрашена
        Cmd3.BackColor = CmdR.BackColor
        Cmd4.BackColor = CmdR.BackColor
        Cmd5.BackColor = CmdR.BackColor
        Cmd6.BackColor = CmdR.BackColor
        nMet = 1
        Call AllMetkiShow() 'Label6_0.Visible = True

        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
            Label6_11.Visible = False
            Label6_12.Visible = False
            If ChkGost.Checked = True Then 'проверяем Чекбокс
                ' Poisk4b looks for series values whose first digit is Cifr1 and offers their
                ' second digits.
                If Cifr1 <> 77 Then Poisk4b()
                ' If part 0 has no first digit yet, a different fixed set of colours is hidden.
                If Cifr1 = 77 And selDetal = 0 Then
                    Label6_1.Visible = False
                    Label6_4.Visible = False
                    Label6_6.Visible = False
                    Label6_9.Visible = False
                End If
            End If
        End If

        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Label6_11.Visible = False
            Label6_12.Visible = False
            If ChkGost.Checked = True Then   'проверяем Чекбокс
                ' These branches are the same as in Cmd1, but they test the first and third
                ' digits.
                If Cifr1 <> 77 And Cifr3 = 77 Then Poisk5c()
                If Cifr1 = 77 And Cifr3 <> 77 Then Poisk5d()
                If Cifr1 <> 77 And Cifr3 <> 77 Then Poisk5cd()
            End If
        End If

        ' Label6_11 and Label6_12 are hidden first. Only part 7 shows them again, because Nadpis5
        ' captions all twelve labels.
        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Then
            Label6_11.Visible = False
            Label6_12.Visible = False
            If selDetal = 5 Then Nadpis2()
            If selDetal = 6 Then NadpisCe4_2()
            If selDetal = 7 Then
                ' Part 7's second button edits band index 0, following the mapping shown in Cmd1.
                nMet = 0
                Label6_11.Visible = True 'in OEM function after changes, = visible
                Label6_12.Visible = True
                Nadpis5()
            End If
            Exit Sub
        End If 'ELSE NOTHING

        Nadpis1()
    End Sub

    ''' <summary>
    ''' Chooses the third band. For parts 0/1/4/8 it is the multiplier, shown unfiltered. For parts
    ''' 2/3/9 it is a third digit.
    ''' </summary>
    Private Sub Cmd3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd3.Click
        GroupBox5.Text = "Меткa 3"
        Cmd1.BackColor = CmdR.BackColor
        Cmd2.BackColor = CmdR.BackColor
        Cmd3.BackColor = Color.GreenYellow  'Меткa 3 окрашена
        Cmd4.BackColor = CmdR.BackColor
        Cmd5.BackColor = CmdR.BackColor
        Cmd6.BackColor = CmdR.BackColor
        nMet = 2
        Call AllMetkiShow() 'Label6_0.Visible = True

        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
            Nadpis2()
        End If

        ' Nadpis1 is called before filtering. The Poisk5 variant depends on whether the first
        ' digit, the second, or both are known.
        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Nadpis1()
            Label6_11.Visible = False
            Label6_12.Visible = False
            If ChkGost.Checked = True Then   'проверяем Чекбокс
                If Cifr1 <> 77 And Cifr2 = 77 Then Poisk5e()
                If Cifr1 = 77 And Cifr2 <> 77 Then Poisk5f()
                If Cifr1 <> 77 And Cifr2 <> 77 Then Poisk5ef()
            End If
        End If

        If selDetal = 5 Or selDetal = 6 Or selDetal = 7 Then
            Label6_11.Visible = False
            Label6_12.Visible = False
            ' For part 5, the third band is voltage. Nadpis7 captions gold and silver, so they are
            ' shown again.
            If selDetal = 5 Then
                Nadpis7()
                Label6_11.Visible = True
                Label6_12.Visible = True
            End If

            ' Part 6 keeps only the four colours that NadpisCe4_3 captions.
            If selDetal = 6 Then
                Label6_1.Visible = False
                Label6_2.Visible = False
                Label6_3.Visible = False
                Label6_4.Visible = False
                Label6_5.Visible = False
                Label6_6.Visible = False
                Label6_11.Visible = False
                Label6_12.Visible = False
                NadpisCe4_3()
            End If

            If selDetal = 7 Then
                ' Part 7's third button edits band index 1 and shows multipliers.
                nMet = 1
                Nadpis2()
            End If
            Exit Sub
        End If 'ELSE NOTHING 
    End Sub

    ''' <summary>
    ''' Chooses the fourth band. Depending on the part type this is tolerance, multiplier, voltage
    ''' or a tolerance list.
    ''' </summary>
    Private Sub Cmd4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd4.Click
        GroupBox5.Text = "Меткa 4"
        Cmd1.BackColor = CmdR.BackColor
        Cmd2.BackColor = CmdR.BackColor
        Cmd3.BackColor = CmdR.BackColor
        Cmd4.BackColor = Color.GreenYellow  'Меткa 4 окрашена
        Cmd5.BackColor = CmdR.BackColor
        Cmd6.BackColor = CmdR.BackColor
        nMet = 3
        Call AllMetkiShow() 'Label6_0.Visible = True

        If selDetal = 1 Or selDetal = 4 Or selDetal = 8 Then
            Nadpis3()
            Label6_9.Visible = False
            ' With ChkGost, this handler hides labels 0–8 after Label6_9, leaving only gold 5% and
            ' silver 10% among the tolerance colours.
            If ChkGost.Checked = True Then   'проверяем Чекбокс
                Label6_0.Visible = False
                Label6_1.Visible = False
                Label6_2.Visible = False
                Label6_3.Visible = False
                Label6_4.Visible = False
                Label6_5.Visible = False
                Label6_6.Visible = False
                Label6_7.Visible = False
                Label6_8.Visible = False
            End If
            ' This block runs after the GOST hiding, so for part 4 it shows labels 1–4, 7, 8, 11
            ' and 12 again whether or not the checkbox is set.
            If selDetal = 4 Then
                Label6_0.Visible = False
                Label6_1.Visible = True
                Label6_2.Visible = True
                Label6_3.Visible = True
                Label6_4.Visible = True
                Label6_7.Visible = True
                Label6_8.Visible = True
                Label6_11.Visible = True
                Label6_12.Visible = True
            End If
        End If

        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Nadpis2()
        End If

        If selDetal = 6 Then
            Nadpis7()
        End If


        If selDetal = 7 Then
            ' Part 7's fourth button edits band index 2, using the same four-colour tolerance set
            ' as Cmd3 for part 6.
            nMet = 2

            Label6_1.Visible = False
            Label6_2.Visible = False
            Label6_3.Visible = False
            Label6_4.Visible = False
            Label6_5.Visible = False
            Label6_6.Visible = False
            Label6_11.Visible = False
            Label6_12.Visible = False
            NadpisCe4_3()
        End If

    End Sub

    ''' <summary>
    ''' Chooses the fifth band: temperature coefficient for part 8, tolerance for parts 2/3/9.
    ''' </summary>
    Private Sub Cmd5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd5.Click
        GroupBox5.Text = "Меткa 5"
        Cmd1.BackColor = CmdR.BackColor
        Cmd2.BackColor = CmdR.BackColor
        Cmd3.BackColor = CmdR.BackColor
        Cmd4.BackColor = CmdR.BackColor
        Cmd5.BackColor = Color.GreenYellow  'Меткa 5 окрашена 
        Cmd6.BackColor = CmdR.BackColor
        nMet = 4
        Call AllMetkiShow() 'Label6_0.Visible = True
        If selDetal = 8 Then
            Nadpis4()
        End If

        If selDetal = 2 Or selDetal = 3 Or selDetal = 9 Then
            Nadpis3()
            Label6_9.Visible = False
            ' With ChkGost, this leaves the 1%, 2%, 0,5%, 0,25% and 0,1% colours from Nadpis3.
            If ChkGost.Checked = True Then   'проверяем Чекбокс
                Label6_0.Visible = False
                Label6_3.Visible = False
                Label6_4.Visible = False
                Label6_8.Visible = False
                Label6_11.Visible = False
                Label6_12.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the sixth band, which is only recaptioned for parts 3 and 9.
    ''' </summary>
    Private Sub Cmd6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd6.Click
        GroupBox5.Text = "Меткa 6"
        Cmd1.BackColor = CmdR.BackColor
        Cmd2.BackColor = CmdR.BackColor
        Cmd3.BackColor = CmdR.BackColor
        Cmd4.BackColor = CmdR.BackColor
        Cmd5.BackColor = CmdR.BackColor
        Cmd6.BackColor = Color.GreenYellow 'Меткa 6 окрашена
        nMet = 5
        Call AllMetkiShow() 'Label6_0.Visible = True

        If selDetal = 3 Then
            Nadpis8()
            Label6_0.Visible = False
            Label6_5.Visible = False
            Label6_8.Visible = False
            Label6_11.Visible = False
            Label6_12.Visible = False
        End If
        If selDetal = 9 Then
            Nadpis4()
        End If
    End Sub

    ''' <summary>
    ''' Resets all results and entry state. It then re-enters band 1 so the picker is rebuilt from
    ''' that reset state.
    ''' </summary>
    Sub Clean()

        TxtR.Text = ""     'очищение Сопротивления
        Label5_0.Visible = False    'скрыли 1,2,3,4,5 голубую Ображку
        Label5_1.Visible = False
        Label5_2.Visible = False
        Label5_3.Visible = False
        Label5_4.Visible = False
        Label5_5.Visible = False

        Label7_0.Visible = False    'скрыли 1,2,3,4,5 голубую Ображку
        Label7_1.Visible = False
        Label7_2.Visible = False
        Label7_3.Visible = False
        Label7_4.Visible = False
        Label7_5.Visible = False

        LblR_0.Text = ""            'очистили 1,2,3,4,5 Сопротивление
        LblR_1.Text = ""
        LblR_2.Text = ""
        LblR_3.Text = ""
        LblR_4.Text = ""
        LblR_5.Text = ""

        LblR2_0.Text = ""            'очистили 1,2,3,4,5 Сопротивление
        LblR2_1.Text = ""
        LblR2_2.Text = ""
        LblR2_3.Text = ""
        LblR2_4.Text = ""
        LblR2_5.Text = ""

        Label8_0.Visible = False    'скрыли 1,2,3,4,5 голубую Ображку
        Label8_1.Visible = False
        Label8_2.Visible = False
        Label8_3.Visible = False
        Label8_4.Visible = False
        Label8_5.Visible = False

        LblC_0.Text = ""            'очистили 1,2,3,4,5 Сопротивление
        LblC_1.Text = ""
        LblC_2.Text = ""
        LblC_3.Text = ""
        LblC_4.Text = ""
        LblC_5.Text = ""

        Label9_0.Visible = False    'скрыли 1,2,3,4,5 голубую Ображку
        Label9_1.Visible = False
        Label9_2.Visible = False
        Label9_3.Visible = False
        Label9_4.Visible = False
        Label9_5.Visible = False

        LblC2_0.Text = ""            'очистили 1,2,3,4,5 Сопротивление
        LblC2_1.Text = ""
        LblC2_2.Text = ""
        LblC2_3.Text = ""
        LblC2_4.Text = ""
        LblC2_5.Text = ""

        ' 77 is the sentinel that the click handlers and Poisk routines test for "digit not
        ' chosen".
        Cifr1 = 77                  'Сброс кодов цифр на начальные
        Cifr2 = 77
        Cifr3 = 77
        MnoNet = True               'флаг МНОГОНОМИНАЛЬности сбрасываем

        ' An empty Dopusk makes the next Poisk4a/Poisk4b call assign its default tolerance again.
        Dopusk = ""                 'сбрасываем Минус, Плюс Процент Микрон
        U = ""                      'сбрасываем Минус, Плюс Процент Микрон
        n = 0                       'счетчик remember - сбрасываем
        Cmd1.ForeColor = CmdR.ForeColor  'цвет букв на CMD обнуляем... ИНАЧЕ при дальнейшей покраске постоянно сбрасываем в чёрный
        Cmd2.ForeColor = CmdR.ForeColor
        Cmd3.ForeColor = CmdR.ForeColor
        Cmd4.ForeColor = CmdR.ForeColor
        Cmd5.ForeColor = CmdR.ForeColor
        Cmd6.ForeColor = CmdR.ForeColor

        LblCe_0.Text = ""            'ОЧИЩАЕМ стандартный вывод Конденсаторов Cе,я,К,М,п
        LblCe_1.Text = ""
        LblCe_2.Text = ""
        LblCe_3.Text = ""

        Label1kv_0.Visible = False    'Скрыты //
        Label1kv_1.Visible = False
        Label1kv_2.Visible = False
        Label1kv_3.Visible = False

        LblCeKv_0.Text = ""            'ОЧИЩАЕМ вывод // Конденсаторов Cе,я,К,М,п
        LblCeKv_1.Text = ""
        LblCeKv_2.Text = ""
        LblCeKv_3.Text = ""

        Label1m_0.Visible = False    'Скрыты m
        Label1m_1.Visible = False
        Label1m_2.Visible = False

        LblCem_0.Text = ""            'ОЧИЩАЕМ вывод m Конденсаторов Cе,я,К,М,п
        LblCem_1.Text = ""
        LblCem_2.Text = ""

        Label1t_3.Visible = False    'Скрыты 3-u t (pF,n,u,m) Конденсаторов
        Label1t_0.Visible = False
        Label1t_1.Visible = False
        Label1t_2.Visible = False

        LblCet_3.Text = ""            'ОЧИЩАЕМ вывод 3-u t (pF,n,u,m) Конденсаторов
        LblCet_0.Text = ""
        LblCet_1.Text = ""
        LblCet_2.Text = ""

        delG = True               'False True - флаг ГETможно получить метод... по дефолту ТРУЕ - но в 7Detal мы меняли на ФАЛЬС..
        delKrug = True
        delPolosa = True          'флаг idPolo...
        delKorpus = True          'флаг Корпуса закрытого..

        ' Refresh repaints PicCe1, so anything drawn on it outside its normal paint is cleared.
        PicCe1.Refresh()          'очищаем картинку на 7 вкладке
        ' This comes last so that Cmd1_Click sees the reset digits and takes no Poisk4a branch.
        Cmd1.PerformClick() 'по дефолту чтобы не было забыл = True

    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClear.Click
        ' The button's caption selects what it does. The two captions are tested separately, and
        ' any other caption does nothing.
        If BtnClear.Text = "Очистить" Then
            Call Clean()
            TxtStatus.Text = "Очистка всех ранее полученных результатов."
        End If
        If BtnClear.Text = "Типоразмеры" Then   'Кнопка Очистить, как Типоразмеры
            ' The first call opens the help file. The second goes to topic "9" within it.
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.TopicId, "9")

        End If
    End Sub

    ''' <summary>
    ''' Narrows the first-digit colours to those that occur, paired with the known second digit, in
    ''' series string d. If no tolerance is set yet, a default is assigned first, which also decides
    ''' the series.
    ''' </summary>
    Sub Poisk4a()
        ' Part 0 gets 20% with Dop20, with nothing drawn. Other parts go through StavimMet4_Dop,
        ' which also paints the 5% band.
        If Dopusk = "" Then
            If selDetal = 0 Then
                Dopusk = " 20%"
                d = Dop20
            Else
                Dopusk = " 5%"
                d = Dop5_R4
                Call StavimMet4_Dop()
                TxtStatus.Text = MsgDop5ust
            End If
        End If
        Call AllMetkiHid() 'Label6_0.Visible = False for 4th tab
        ' The search key is the second digit followed by a space, so a match sits where a value
        ' ends. Example: with d containing "47 " and Cifr2 = 7, the key "7 " matches at the 7.
        Rezult = Cifr2 & " "
        ' vbTextCompare gives a case-insensitive search, and InStr returns a 1-based position, or
        ' 0 when there is no match.
        MyPos = InStr(1, d, Rezult, vbTextCompare)

        ' When no value matches, TxtR is cleared and the user is asked to change colours. No label
        ' is selected.
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. " & _
                            "Предлагается изменить цвета каких-либо меток и повторить."
        Else
            ' The character just before the match is the first digit of that value; in the example
            ' it is "4". It is passed to SelectC.
            Cv = Mid(d, MyPos - 1, 1)
            SelectC(Cv)

            ' Each later occurrence is found by searching again from one past the last match. The
            ' loop ends when InStr returns 0.
            Do
                MyPos = InStr(MyPos + 1, d, Rezult, vbTextCompare)
                If MyPos = 0 Then Exit Sub
                Cv = Mid(d, MyPos - 1, 1)
                SelectC(Cv)
            Loop
        End If
    End Sub
    'Обработка значения ВТОРОЙ метки, если уже определено допустимое отклонение
    Sub Poisk4b()
        ' Same defaulting as Poisk4a, but part 0 also tells the user that 20% is assumed and that
        ' non-matching colours are hidden.
        If Dopusk = "" Then
            If selDetal = 0 Then
                Dopusk = " 20%"
                d = Dop20
                TxtStatus.Text = "Деталь имеет всего 3 метки, предполагается, " & _
                                "что по ГОСТу допуск = 20%. Для метки 2 скрываются " & _
                                "все цвета, не соответствующие уже указанной метке 1."
            Else
                Dopusk = " 5%"
                d = Dop5_R4
                Call StavimMet4_Dop()
                TxtStatus.Text = MsgDop5ust
            End If
        End If
        Call AllMetkiHid() 'Label6_0.Visible = False +  /for 4th tab
        ' The key is a space followed by the first digit, so it matches where a value begins.
        ' Example: in " 47", Cifr1 = 4 matches at the space.
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, vbTextCompare)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. " & _
             "Предлагается изменить цвета каких-либо меток и повторить."
        Else
            ' MyPos + 2 skips the space and the known digit to reach the second digit; in the
            ' example it is "7".
            Cv = Mid(d, MyPos + 2, 1)
            SelectC(Cv)

            ' Collects every later value that starts with the same digit, the same way as in
            ' Poisk4a.
            Do
                MyPos = InStr(MyPos + 1, d, Rezult, vbTextCompare)
                If MyPos = 0 Then Exit Sub
                Cv = Mid(d, MyPos + 2, 1)
                SelectC(Cv)
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Sets the tolerance to 5% with series Dop5_R4 and marks Cmd4's text red. It draws the
    ''' tolerance as band index 3 in each of the four result rows. Clean resets the button colours.
    ''' </summary>
    Sub StavimMet4_Dop()    'Обговорили и везде 4-u (4-й строки Dop) с 5% ставим допуск...
        Dopusk = " 5%"
        d = Dop5_R4         '5 Also см. все sub Changefunc... if dop5= dop Stavim 4-u V5% Now
        Cmd4.ForeColor = Color.Red  '3 umenshi vsi dopuski dlya pidgonky Zmist4-o4nocti...

        ' Label6_11's back colour is copied into the four band-3 indicators; Nadpis3 captions this
        ' label "5% Золотистый".
        c = Label6_11.BackColor
        Label5_3.Visible = True                 '5% Also vo vsex Label5_3 vvodit Dopusk..
        Label5_3.BackColor = c
        LblR_3.Text = "5%"
        Label7_3.Visible = True                 '5% Also vo vsex Label5_3 vvodit Dopusk..
        Label7_3.BackColor = c
        LblR2_3.Text = "5%"
        Label8_3.Visible = True                 '5% Also vo vsex Label5_3 vvodit Dopusk..
        Label8_3.BackColor = c
        LblC_3.Text = "5%"
        Label9_3.Visible = True                 '5% Also vo vsex Label5_3 vvodit Dopusk..
        Label9_3.BackColor = c
        LblC2_3.Text = "5%"
    End Sub
    ''' <summary>
    ''' Works like StavimMet4_Dop for 0,5% with series DOP05, but on Cmd5 and the band-4 indicators
    ''' of the four result rows.
    ''' </summary>
    Sub StavimMet5_Dop()                        'Obgovorili и везде, кроме Cd1_Click
        Dopusk = " 0,5%"                        'Sub Changefunc... no if dop5
        d = DOP05                               '5u stroku Dop04,5
        Cmd5.ForeColor = Color.Red              '3 umenshi vsi dopuski dlya pidgonky Zmist5-o4nocti...

        ' The colour is taken from Label6_5, which Nadpis3 captions "0,5% Зелёный".
        c = Label6_5.BackColor
        Label5_4.Visible = True                 '0,5% Also vo vsex Label5_3 vvodit Dopusk..
        Label5_4.BackColor = c
        LblR_4.Text = "0,5%"
        Label7_4.Visible = True                 'Also in f= resistor^2
        Label7_4.BackColor = c
        LblR2_4.Text = "0,5%"
        Label8_4.Visible = True                 '0,5% Also vo vsex Label5_3 vvodit Dopusk..
        Label8_4.BackColor = c
        LblC_4.Text = "0,5%"
        Label9_4.Visible = True                 'Also in f= 2pikRC
        Label9_4.BackColor = c
        LblC2_4.Text = "0,5%"
    End Sub

End Class
