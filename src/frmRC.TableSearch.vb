' Searches a table string d for the digits read from the five-band colour marks, and either passes
' a neighbouring table character to SelectC or, in the two PoiskR4 routines, multiplies the
' matched digits by Mno into R. Every Poisk5 routine first sets a default tolerance of 0,5% with
' the DOP05 table when none is chosen, stops with a message for four listed tolerances, hides all
' marks through AllMetkiHid, and then walks every occurrence of its key with InStr, each search
' resuming one character after the previous hit. They share the form fields d, Dopusk, Rezult,
' MyPos, Cv and vr. When a tolerance is already set, d is not reassigned here, so it must already
' hold the table for that tolerance. The routines differ only in the key they build from Cifr1,
' Cifr2 and Cifr3 and in the offset from the hit where they read the character.
Partial Public Class frmRC
#Region "Поиск по таблицам по номерам цветных меток 5-полосные"
#Region "Один вариант"
#Region "5 полос"
    ''' <summary>
    ''' The table character next to a match, read by the searches below.
    ''' </summary>
    Dim vr As String

    ''' <summary>
    ''' Key is Cifr2 alone, with no trailing space. A hit counts only when the character two places
    ''' after it is a space. For a hit at position p, that means character p+2 is a space, and the
    ''' character at p-1 is sent to SelectC.
    ''' </summary>
    Public Sub Poisk5a()
        ' An empty Dopusk means no tolerance was picked. Both the label and the table d are set
        ' together, so the later InStr calls search DOP05.
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        ' For these four tolerances no table is searched. The status line is built from the two
        ' message parts around the tolerance text.
        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        ' Marks are hidden before the search so that only characters passed to SelectC below end
        ' up selected.
        Call AllMetkiHid()
        Rezult = Cifr2
        ' CompareMethod.Text makes the match case-insensitive. InStr returns a 1-based position,
        ' or 0 when the key is absent.
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
        Else
            vr = Mid$(d, MyPos + 2, 1)
            If vr = " " Then
                Cv = Mid$(d, MyPos - 1, 1)
                Call SelectC(Cv)
            End If
        End If
        ' Each pass restarts one character past the last hit, so overlapping occurrences of the
        ' key are also visited. The loop ends only when InStr returns 0.
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            vr = Mid$(d, MyPos + 2, 1)
            If vr = " " Then
                Cv = Mid$(d, MyPos - 1, 1)
                Call SelectC(Cv)
            End If
        Loop
    End Sub
#End Region
#Region "5 полос, 3 сигнификантные полосы"
    ''' <summary>
    ''' Key is Cifr2, Cifr3 and a space. For example, with digits 1 and 0 the key is "10 ", and a
    ''' hit at position 5 selects character 4.
    ''' </summary>
    Public Sub Poisk5ab()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = Cifr2 & Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            ' Unlike Poisk5a, a failed first search returns at once.
            Exit Sub
        Else
            Cv = Mid$(d, MyPos - 1, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos - 1, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#Region "5 полос, 2 сигнификантные полосы"
    ''' <summary>
    ''' Key is Cifr3 followed by a space. The selected character lies two places before the hit,
    ''' skipping the one just before it.
    ''' </summary>
    Public Sub Poisk5b()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            Exit Sub
        Else
            Cv = Mid$(d, MyPos - 2, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos - 2, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#Region "5 полос, 2 цифры"
    ''' <summary>
    ''' Key is a space followed by Cifr1. The character two places after the hit's space, at p+2, is
    ''' the one sent to SelectC.
    ''' </summary>
    Public Sub Poisk5c()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            Exit Sub
        Else
            Cv = Mid$(d, MyPos + 2, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos + 2, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#Region "5 полос, сигнификантные полосы 2 цифры"
    ''' <summary>
    ''' Key is Cifr3 and a space. A hit is used only when the character at p-2 equals Cifr1; then
    ''' the character at p-1 between them is selected.
    ''' </summary>
    Public Sub Poisk5cd()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
        Else
            vr = Mid$(d, MyPos - 2, 1)
            If vr = Cifr1 Then
                Cv = Mid$(d, MyPos - 1, 1)
                Call SelectC(Cv)
            End If
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            vr = Mid$(d, MyPos - 2, 1)

            ' Multiplying by 1 turns the table character into a number, so the check against Cifr1
            ' is numeric here, whereas the first hit above is compared as text.
            If vr * 1 = Cifr1 Then
                Cv = Mid$(d, MyPos - 1, 1)
                Call SelectC(Cv)
            End If

        Loop
    End Sub
#End Region
#Region "3 сигнификантные полосы, 2 цифры"
    ''' <summary>
    ''' Same key as Poisk5b, but the character directly before the hit, at p-1, is selected.
    ''' </summary>
    Public Sub Poisk5d()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = Cifr3 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            Exit Sub
        Else
            Cv = Mid$(d, MyPos - 1, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos - 1, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#Region "Мно и Доп"
    ''' <summary>
    ''' Key is a space and Cifr1. The selected character is at p+3, one place further than in
    ''' Poisk5c.
    ''' </summary>
    Public Sub Poisk5e()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            Exit Sub
        Else
            Cv = Mid$(d, MyPos + 3, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos + 3, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#Region "Мно / Доп 2 первые полосы"
    ''' <summary>
    ''' Key is a space, Cifr1 and Cifr2. The selected character at p+3 is the one right after both
    ''' digits.
    ''' </summary>
    Public Sub Poisk5ef()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = " " & Cifr1 & Cifr2
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
            Exit Sub
        Else
            Cv = Mid$(d, MyPos + 3, 1)
            Call SelectC(Cv)
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            Cv = Mid$(d, MyPos + 3, 1)
            Call SelectC(Cv)
        Loop
    End Sub
#End Region
#End Region
#Region "Несколько вариантов"
#Region "2 первые цифры в первом варианте"
    ''' <summary>
    ''' Same key and space test as Poisk5a, but it selects the character at p+1 instead of the one
    ''' before the hit.
    ''' </summary>
    Public Sub Poisk5f()
        If Dopusk = "" Then
            Dopusk = " 0,5%"
            d = DOP05
            StavimMet5_Dop()
            TxtStatus.Text = MsgDop05ust
        End If

        If Dopusk = " 0,25%" Or Dopusk = " 0,1%" Or Dopusk = " -20...+50%" Or Dopusk = " -20...+80%" Then
            TxtStatus.Text = msgNoTablDopA & Dopusk & msgNoTablDopB
            Exit Sub
        End If

        Call AllMetkiHid()
        Rezult = Cifr2
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtR.Text = ""
            TxtStatus.Text = "Номиналов, соответствующих уже указанным меткам не найдено. Предлагается изменить цвета каких-либо меток и повторить."
        Else
            vr = Mid$(d, MyPos + 2, 1)
            If vr = " " Then
                Cv = Mid$(d, MyPos + 1, 1)
                Call SelectC(Cv)
            End If
        End If
        Do
            MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
            If MyPos = 0 Then Exit Sub
            vr = Mid$(d, MyPos + 2, 1)
            If vr = " " Then
                Cv = Mid$(d, MyPos + 1, 1)
                Call SelectC(Cv)
            End If
        Loop

    End Sub
#End Region
#Region "5 полос"

    ''' <summary>
    ''' Parameter d hides the form field d, so the caller chooses the table. On no hit, an error
    ''' window is shown and abo is set. Otherwise each hit of Cifr2 plus a space yields a
    ''' two-character number from the character before the hit and Cifr2.
    ''' </summary>
    Public Sub PoiskR4_1(ByVal d)
        Rezult = Cifr2 & " "
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True
            FrmAbout.Text = "Ошибка"
            FrmAbout.TextBoxDescription.Text = Msg4
            FrmAbout.Show()
        Else
            Do
                ' For example, if "25 " sits at position 7, the key "5 " is found at 8, and
                ' Mid$(d, 7, 2) gives "25".
                Rezult = Mid$(d, MyPos - 1, 2)
                ' MnoNet forces the multiplier to 1, so R is then the bare two-digit value.
                If MnoNet Then Mno = 1
                ' The string Rezult is converted to a number by the multiplication. With "25" and
                ' Mno 100, R becomes 2500.
                R = Rezult * Mno
                Call msgRezult()
                ' Rezult was overwritten with the number text just above, so the key is rebuilt
                ' before searching again.
                Rezult = Cifr2 & " "
                MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
                If MyPos <= 0 Then Exit Do
                ' The line break is added only after InStr confirms another hit, so TxtR gets no
                ' trailing empty line.
                TxtR.Text = TxtR.Text & vbCrLf

            Loop
        End If
    End Sub

    ''' <summary>
    ''' Mirror of PoiskR4_1 for a leading digit. The key is a space and Cifr1, and each value is
    ''' Cifr1 plus the character after it.
    ''' </summary>
    Public Sub PoiskR4_2(ByVal d)
        Rezult = " " & Cifr1
        MyPos = InStr(1, d, Rezult, CompareMethod.Text)
        If MyPos = 0 Then
            TxtStatus.Text = Msg5_Poisk
            abo = True
            FrmAbout.Text = "Ошибка"
            FrmAbout.TextBoxDescription.Text = Msg4
            FrmAbout.Show()
        Else
            Do
                ' For a hit at p, the space is at p, so Mid$(d, p+1, 2) reads Cifr1 and the next
                ' digit. For example, " 47" gives "47".
                Rezult = Mid$(d, MyPos + 1, 2)
                If MnoNet Then Mno = 1
                R = Rezult * Mno
                Call msgRezult()
                Rezult = " " & Cifr1
                MyPos = InStr(MyPos + 1, d, Rezult, CompareMethod.Text)
                If MyPos <= 0 Then Exit Do
                TxtR.Text = TxtR.Text & vbCrLf

            Loop
        End If
    End Sub
#End Region
#End Region
#End Region

End Class
