' Handles the form's part-type list, the temperature-coefficient combo, the capacitor picture and
' the SMD code inputs. Picking an entry in LstTipDet stores its index in the shared field selDetal
' and in LblListIdx, and runs Nom_Mark or Mark_Nom as the radio button selects. It then shows,
' hides and moves panels, buttons and band labels for that index (0–4 with CmdR "&R", 5–9 with
' "&C", 10 for SMD), and most cases finish with Clean, Cmd1.PerformClick and NomVid. cboTKS,
' PicCe1_Paint and both ChkGost handlers all branch on selDetal, so they depend on the list
' handler having run first. Likewise LstSMD sets selSMD, and the CboSMD key filters and VvodSMD
' calls read it.
Partial Public Class frmRC

    Private Sub LstTipDet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTipDet.SelectedIndexChanged
        ToolTip1.SetToolTip(Me.PicR1, "Цветные маркировочные полосы на резисторах чаще всего сдвинуты к" + vbCrLf + _
            "одному из выводов и читаются слева направо. Если размеры детали не" + vbCrLf + _
            "позволяют такое размещение, то ширина полосы 1-го знака делается" + vbCrLf + _
            "примерно в 2 раза шире остальных.")
        ' Reset on every type change; only case 0 below sets it again, so every other type leaves
        ' it empty.
        Dopusk = ""

        ' Uses the first selected item. If nothing is selected the loop runs to the end and
        ' selDetal is left at Items.Count, which matches no Case below, so BtnP is hidden and the
        ' non-SMD layout is applied.
        For selDetal = 0 To LstTipDet.Items.Count - 1
            If LstTipDet.GetSelected(selDetal) Then
                GroupBox1.Text = "Тип детали: " & LstTipDet.Items(selDetal)
                ' The index is kept as text so ChkGost_CheckedChanged can restore the selection
                ' from it with CInt.
                LblListIdx.Text = CStr(selDetal)
                Exit For
            End If
        Next selDetal

        ' Runs for the newly found selDetal before Clean and the other per-type steps below.
        If RButNomPoMark.Checked = True Then
            Nom_Mark()
        Else
            Mark_Nom()
        End If

        ' The help button BtnP is shown only for list indices 0 to 4.
        If selDetal < 5 Then
            BtnP.Visible = True
        Else
            BtnP.Visible = False
        End If
        ' Index 10 is the SMD entry: PanelRSMD replaces the colour-band groups and ChkGost is
        ' disabled, since the SMD inputs do not use it.
        If selDetal = 10 Then
            BtnClear.Text = "Типоразмеры"
            GroupBox5.Visible = False
            GroupBox0.Visible = False
            ChkGost.Enabled = False
            PanelRSMD.Visible = True
            ToolTip1.SetToolTip(Me.GroupBox1, "Резисторы SMD для поверхностного монтажа имеют цифро-буквенную маркировку.")
        Else
            GrpOprMarkPoNom.Visible = True
            BtnClear.Text = "Очистить"
            GrpOprMarkPoNomSMD.Visible = False
            GroupBox5.Visible = True
            GroupBox0.Visible = True
            ChkGost.Enabled = True
            PanelRSMD.Visible = False
            ToolTip1.SetToolTip(Me.GroupBox1, "На постоянных резисторах и конденсаторах в соответствии с ГОСТ 28883-90 и" + vbCrLf + _
                "требованиями Публикации 62 IEC (МЭК, Международной электротехнической комиссии)" + vbCrLf + _
                "маркировка наносится в виде цветных меток. Каждому цвету соответствует" + vbCrLf + _
                "определённое цветовое значение. При наведении указателя мыши на рисунок детали" + vbCrLf + _
                "можно увидеть информацию о нюансах расположения меток.")
            ' Band labels 2, 3 and 4 go back to their narrow 4x35 size on each non-SMD change.
            ' Cases 0, 1 and 2 then widen exactly one of them, so a widened label does not persist
            ' after switching to another type.
            Label7_2.Location = New System.Drawing.Point(67, 28)
            Label7_2.Size = New System.Drawing.Size(4, 35)
            LblR2_2.Location = New System.Drawing.Point(62, 14)

            Label7_3.Location = New System.Drawing.Point(81, 28)
            Label7_3.Size = New System.Drawing.Size(4, 35)
            LblR2_3.Location = New System.Drawing.Point(75, 67)

            Label7_4.Location = New System.Drawing.Point(96, 27)
            Label7_4.Size = New System.Drawing.Size(4, 35)
            LblR2_4.Location = New System.Drawing.Point(91, 8)

        End If

        ' The number of enabled band buttons grows with the type: Cmd4–Cmd6 are all disabled for 0
        ' and 5, only Cmd4 is on for 1, 4, 6 and 7, Cmd4 and Cmd5 for 2 and 8, and all three for 3
        ' and 9.
        Select Case selDetal
            Case 0
                Cmd4.Enabled = False
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&R"
                ' Clean runs before the panels are switched, and Cmd1.PerformClick and NomVid run
                ' after them, so both see the new panel layout.
                Clean()
                PanelC.Visible = False
                PanelCe.Visible = False
                PanelR.Visible = True
                PanelR2.Visible = True
                PanelCet.Visible = False
                LblR_Pr.Visible = False
                Label5_Pr.Visible = False
                TxtStatus.Text = T0
                ' Only this type sets a fixed tolerance text. The second band label is widened to
                ' 8x47 at (121,22), and its caption label moves below it to (119,72).
                Dopusk = " 20%"
                d = Dop20
                Label7_2.Location = New System.Drawing.Point(121, 22)
                Label7_2.Size = New System.Drawing.Size(8, 47)
                LblR2_2.Location = New System.Drawing.Point(119, 72)
                Cmd1.PerformClick()
                NomVid()
            Case 1
                Cmd4.Enabled = True
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&R"
                Clean()
                PanelC.Visible = False
                PanelCe.Visible = False
                PanelR.Visible = True
                PanelR2.Visible = True
                PanelCet.Visible = False
                LblR_Pr.Visible = False
                Label5_Pr.Visible = False
                TxtStatus.Text = T1
                ' Same widening as case 0, applied to the third band label instead.
                Label7_3.Location = New System.Drawing.Point(121, 22)
                Label7_3.Size = New System.Drawing.Size(8, 47)
                LblR2_3.Location = New System.Drawing.Point(119, 72)
                Cmd1.PerformClick()
                NomVid()
            Case 2
                Cmd4.Enabled = True
                Cmd5.Enabled = True
                Cmd6.Enabled = False
                CmdR.Text = "&R"
                Clean()
                PanelC.Visible = False
                PanelCe.Visible = False
                PanelR.Visible = True
                PanelR2.Visible = True
                PanelCet.Visible = False
                LblR_Pr.Visible = False
                Label5_Pr.Visible = False
                TxtStatus.Text = T2
                ' Same widening, applied to the fourth band label.
                Label7_4.Location = New System.Drawing.Point(121, 22)
                Label7_4.Size = New System.Drawing.Size(8, 47)
                LblR2_4.Location = New System.Drawing.Point(119, 72)
                Cmd1.PerformClick()
                NomVid()
            Case 3
                Cmd4.Enabled = True
                Cmd5.Enabled = True
                Cmd6.Enabled = True
                CmdR.Text = "&R"
                Clean()
                PanelC.Visible = False
                PanelCe.Visible = False
                PanelR.Visible = True
                PanelR2.Visible = True
                PanelCet.Visible = False
                LblR_Pr.Visible = False
                Label5_Pr.Visible = False
                TxtStatus.Text = "Если не возможно указать все метки (например, они выгорели)," & _
                    " то укажите множитель (4) и хотя бы две из 3-х первых меток или любые из 3-х первых и 5-ую (допуск, %)." & vbCrLf & _
                    "Метка 6 - температурный коэффициент сопротивления (ТКС). Чем меньше ТКС, тем меньше сопротивление зависит от температуры."
                Cmd1.PerformClick()
                NomVid()
            Case 4
                ' Replaces the general tooltip set at the top of the handler, so this type shows
                ' its own hint about wire-wound markings.
                ToolTip1.SetToolTip(Me.PicR1, "Первые 1 или 2 белые или серебристые полосы означают, что резистор проволочный." & vbCrLf & _
                        "Голубая полоса справа у проволочных резисторов означает, что резистор термоустойчив.")
                Cmd4.Enabled = True
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&R"
                Clean()
                PanelC.Visible = False
                PanelCe.Visible = False
                PanelR.Visible = True
                ' This type hides the second resistor panel and shows the LblR_Pr and Label5_Pr
                ' labels instead; the other resistor cases do the opposite.
                PanelR2.Visible = False
                PanelCet.Visible = False
                LblR_Pr.Visible = True
                Label5_Pr.Visible = True
                TxtStatus.Text = "Если не возможно указать все метки (например, они выгорели)," & _
                    " то укажите множитель (3) и хотя бы одну из 2-х первых меток, 4-я метка (допуск, %) существенно сузит диапазон возможных значений." & vbCrLf & _
                    "Первые 1 или 2 белые или серебристые полосы означают, что резистор проволочный. Голубая полоса справа - резистор термоустойчив."
                Cmd1.PerformClick()
                NomVid()
            Case 5
                Cmd4.Enabled = False
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&C"
                Clean()
                PanelCe.Visible = True
                PanelC.Visible = False
                ' PanelCe2 is moved onto PanelCe1's position and PanelCe1 is hidden, so both
                ' capacitor pictures share one spot. Case 6 shows PanelCe1 and hides PanelCe2
                ' instead.
                PanelCe2.Visible = True
                PanelCe2.Top = PanelCe1.Top
                PanelCe2.Left = PanelCe1.Left
                PanelCe1.Visible = False
                PanelR.Visible = False
                PanelR2.Visible = False
                PanelCet.Visible = False
                TxtStatus.Text = T3
                Cmd1.PerformClick()
                NomVid()
            Case 6
                Cmd4.Enabled = True
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&C"
                Clean()
                PanelCe.Visible = True
                PanelCe2.Visible = False
                PanelCe1.Visible = True
                PanelC.Visible = False
                PanelR.Visible = False
                PanelR2.Visible = False
                PanelCet.Visible = False
                TxtStatus.Text = T3
                Cmd1.PerformClick()
                NomVid()
            Case 7
                Cmd4.Enabled = True
                Cmd5.Enabled = False
                Cmd6.Enabled = False
                CmdR.Text = "&C"
                Clean()
                PanelC.Visible = False
                PanelR.Visible = False
                PanelCe1.Visible = False
                PanelCe2.Visible = False
                PanelCe.Visible = True
                ' PanelCet is pinned at (3,3), and both PanelCe sub-panels are hidden.
                PanelCet.Visible = True
                PanelCet.Top = 3
                PanelCet.Left = 3
                TxtStatus.Text = T4
                Cmd1.PerformClick()
                NomVid()
            Case 8
                Cmd4.Enabled = True
                Cmd5.Enabled = True
                Cmd6.Enabled = False
                CmdR.Text = "&C"
                Clean()
                ' Types 8 and 9 use PanelC instead of the PanelCe picture panels.
                PanelC.Visible = True
                PanelCe.Visible = False
                PanelR.Visible = False
                PanelR2.Visible = False
                PanelCet.Visible = False
                TxtStatus.Text = "Если не возможно указать все метки (например, они выгорели)," & _
                    " то укажите множитель (3) и хотя бы одну из 2-х первых меток, 4-я метка (допуск, %) существенно сузит диапазон возможных значений." & vbCrLf & _
                    "Последняя метка - ТКЕ (температурный коэффициент ёмкости). Это параметр конденсатора, который характеризует относительное изменение ёмкости от номинального значения при изменении температуры окружающей среды. Этот параметр принято выражать в миллионных долях ёмкости конденсатора на градус (10^-6/C)." & _
                    " ТКЕ может быть положительным (буква 'П' или 'P'), отрицательным ('М' или 'N'), близким к нулю ('МП') или ненормированным ('Н')." & _
                    " Следующие за буквой 'Н' цифры указывают на предельно допустимые изменения ёмкости в интервале рабочих температур (%)."
                Cmd1.PerformClick()
                NomVid()
            Case 9
                Cmd4.Enabled = True
                Cmd5.Enabled = True
                Cmd6.Enabled = True
                CmdR.Text = "&C"
                Clean()
                PanelC.Visible = True
                PanelCe.Visible = False
                PanelR.Visible = False
                PanelR2.Visible = False
                PanelCet.Visible = False
                TxtStatus.Text = "Если не возможно указать все метки (например, они выгорели)," & _
                    " то укажите множитель (4) и хотя бы две из 3-х первых меток или любые из 3-х первых и 5-ую (допуск, %)." & vbCrLf & _
                    "Последняя метка - ТКЕ (температурный коэффициент ёмкости). Это параметр конденсатора, который характеризует относительное изменение ёмкости от номинального значения при изменении температуры окружающей среды. Этот параметр принято выражать в миллионных долях ёмкости конденсатора на градус (10^-6/C)." & _
                    " ТКЕ может быть положительным (буква 'П' или 'P'), отрицательным ('М' или 'N'), близким к нулю ('МП') или ненормированным ('Н')." & _
                    " Следующие за буквой 'Н' цифры указывают на предельно допустимые изменения ёмкости в интервале рабочих температур (%)."

                Cmd1.PerformClick()
                NomVid()
            Case 10
                ' Unlike the other cases, this one calls neither Clean, Cmd1.PerformClick nor
                ' NomVid; it only hides the band panels and sets the status text, leaving the
                ' input to PanelRSMD.
                PanelCe.Visible = False
                PanelC.Visible = False
                PanelCe2.Visible = False
                PanelCe1.Visible = False
                PanelR.Visible = False
                PanelR2.Visible = False
                PanelCet.Visible = False
                CmdR.Text = "&R"
                TxtStatus.Text = "Безвыводные постоянные резисторы для поверхностного монтажа SMD (Surface Mounted Device)." & _
                    " Типоразмеры корпуса состоят из четырех цифр, которые отображают его длину и ширину." & _
                    " Резисторы в 0402-ом корпусе не имеют маркировки."
        End Select
    End Sub

    Private Sub cboTKS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTKS.GotFocus
        ' The list is rebuilt each time the combo gains focus; clearing first keeps repeated focus
        ' from adding duplicates. Types other than 3, 8 and 9 get an empty list.
        cboTKS.Items.Clear()
        If selDetal = 3 Then
            ' Before filling the list, clicks the highest band button enabled for the type in the
            ' list handler: Cmd6 for types 3 and 9, Cmd5 for type 8.
            Cmd6.PerformClick()
            cboTKS.Items.Add("100%/C")
            cboTKS.Items.Add("50%/C")
            cboTKS.Items.Add("15%/C")
            cboTKS.Items.Add("25%/C")
            cboTKS.Items.Add("10%/C")
            cboTKS.Items.Add("5%/C")
            cboTKS.Items.Add("1%/C")
            ' The blank entry is mapped to Label6_10_Click in cboTKS_SelectedIndexChanged.
            cboTKS.Items.Add(" ")
        End If
        If selDetal = 8 Or selDetal = 9 Then
            If selDetal = 8 Then
                Cmd5.PerformClick()
            End If
            If selDetal = 9 Then
                Cmd6.PerformClick()
            End If
            cboTKS.Items.Add("МПО, Н10")
            cboTKS.Items.Add("М33")
            cboTKS.Items.Add("М75, Н20")
            cboTKS.Items.Add("М150")
            cboTKS.Items.Add("М220")
            cboTKS.Items.Add("М330, Н30")
            cboTKS.Items.Add("М470, Н50")
            cboTKS.Items.Add("М750, Н70")
            cboTKS.Items.Add("Н90")
            cboTKS.Items.Add(" ")
        End If
    End Sub

    Private Sub cboTKS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTKS.SelectedIndexChanged
        ' Any runtime error jumps to L0 at the end, which skips RezultV.
        On Error GoTo L0
        ' Clearing the items in cboTKS_GotFocus also raises this event with no selection; that
        ' case returns here.
        If cboTKS.SelectedItem = Nothing Then
            Exit Sub
        End If
        ' Cmd6 is clicked for every type here, and the controls are repainted before the Label6
        ' handlers run.
        Cmd6.PerformClick()
        GrpOprMarkPoNom.Refresh()
        cboDopusk.Refresh()
        cboUc.Refresh()
        cbo1c.Refresh()
        cbo2c.Refresh()
        cbo3c.Refresh()
        TxtRezult.Refresh()
        Me.Refresh()
        If selDetal = 3 Then
            selItem = cboTKS.SelectedItem
            ' Maps the chosen text to a Label6 click handler by position; indices 0, 5 and 8 are
            ' not used for this type.
            Select Case selItem
                Case "100%/C"
                    Label6_1_Click(sender, e)
                Case "50%/C"
                    Label6_2_Click(sender, e)
                Case "15%/C"
                    Label6_3_Click(sender, e)
                Case "25%/C"
                    Label6_4_Click(sender, e)
                Case "10%/C"
                    Label6_6_Click(sender, e)
                Case "5%/C"
                    Label6_7_Click(sender, e)
                Case "1%/C"
                    Label6_9_Click(sender, e)
                Case " "
                    Label6_10_Click(sender, e)
            End Select
        End If

        If selDetal = 8 Or selDetal = 9 Then
            selItem = cboTKS.SelectedItem
            ' The same Label6 handlers mean different values here: for example "М75, Н20" calls
            ' Label6_2_Click, which "50%/C" also calls for type 3. Index 8 is not used.
            Select Case selItem
                Case "МПО, Н10"
                    Label6_0_Click(sender, e)
                Case "М33"
                    Label6_1_Click(sender, e)
                Case "М75, Н20"
                    Label6_2_Click(sender, e)
                Case "М150"
                    Label6_3_Click(sender, e)
                Case "М220"
                    Label6_4_Click(sender, e)
                Case "М330, Н30"
                    Label6_5_Click(sender, e)
                Case "М470, Н50"
                    Label6_6_Click(sender, e)
                Case "М750, Н70"
                    Label6_7_Click(sender, e)
                Case "Н90"
                    Label6_9_Click(sender, e)
                Case " "
                    Label6_10_Click(sender, e)
            End Select
        End If
        ' Runs after the band handler for either type; for any other selDetal it still runs, with
        ' no band handler called first.
        RezultV()
L0:
    End Sub

    Private Sub ChkGost_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkGost.CheckedChanged
        ' Changes made while the form is hidden, such as during loading, are ignored.
        If Me.Visible = True Then
            ' Setting SelectedIndex to the value it already has raises no SelectedIndexChanged, so
            ' the handler is called directly to rebuild the layout for the new ChkGost state.
            LstTipDet.SelectedIndex = CInt(LblListIdx.Text)
            LstTipDet_SelectedIndexChanged(sender, e)
        End If
    End Sub

    Private Sub ChkGost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkGost.Click
        ' Reselects from selDetal rather than LblListIdx; both are written together by the list
        ' handler.
        LstTipDet.SelectedIndex = selDetal
        LstTipDet_SelectedIndexChanged(sender, e)
    End Sub


    Private Sub PicCe1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PicCe1.Paint
        ' The fino pair holds sizes and the fico pair holds positions. Each part's flag
        ' (delKorpus, delG, delKrug, delPolosa) shrinks its shape to 1x1.
        Dim finox, finoy, ficox, ficoy As Single
        Dim sweep_angle, start_angle As Single
        Dim sol_kr, sol_k, sol_g As SolidBrush
        ' A shape is drawn only while its Cmd button's ForeColor differs from CmdR's. Later fills
        ' cover earlier ones, so for type 5 the circle is drawn over the body and head.
        If selDetal = 5 Then
            If Cmd1.ForeColor <> CmdR.ForeColor Then
                sol_k = New SolidBrush(colKorpus)
                ficox = 16
                ficoy = 41
                If delKorpus = True Then
                    finox = 1
                    finoy = 1
                Else
                    finox = 45
                    finoy = 63
                End If
                ' The body is 45 wide and 63 tall, with its top-left corner at (16,41).
                e.Graphics.FillRectangle(sol_k, ficox, ficoy, finox, finoy)
                sol_k.Dispose()
            End If
            If Cmd3.ForeColor <> CmdR.ForeColor Then
                sol_g = New SolidBrush(colGolova)
                ficox = 4
                ficoy = 1
                If delG = True Then
                    finoy = 1
                    finox = 1
                Else
                    finoy = 66
                    finox = 77
                End If
                start_angle = 0
                sweep_angle = -180
                ' FillPie takes width then height, so finoy (66) is the width and finox (77) the
                ' height. Sweeping -180 from 0 fills the upper half of the 66x77 ellipse at (4,1),
                ' which ends near y=39.5, just above the body at y=41.
                e.Graphics.FillPie(sol_g, ficox, ficoy, finoy, finox, start_angle, sweep_angle)
                sol_g.Dispose()
            End If
            If Cmd2.ForeColor <> CmdR.ForeColor Then
                sol_kr = New SolidBrush(colKrug)
                ficox = 23
                ficoy = 25
                If delKrug = True Then
                    finoy = 1
                    finox = 1
                Else
                    finoy = 30
                    finox = 30
                End If
                start_angle = 0
                sweep_angle = 360
                ' A full 360-degree pie fills the whole 30x30 circle at (23,25).
                e.Graphics.FillPie(sol_kr, ficox, ficoy, finoy, finox, start_angle, sweep_angle)
                sol_kr.Dispose()
            End If
        End If

        ' For type 6 the buttons map differently: Cmd4 draws the head, Cmd1 the body, Cmd2 a
        ' stripe and Cmd3 the circle, in that drawing order.
        If selDetal = 6 Then
            If Cmd4.ForeColor <> CmdR.ForeColor Then
                sol_g = New SolidBrush(colGolova)
                ficox = 4
                ficoy = 1
                If delG = True Then
                    finoy = 1
                    finox = 1
                Else
                    finoy = 66
                    finox = 77
                End If
                start_angle = 0
                sweep_angle = -180
                e.Graphics.FillPie(sol_g, ficox, ficoy, finoy, finox, start_angle, sweep_angle)
                sol_g.Dispose()
            End If
            If Cmd1.ForeColor <> CmdR.ForeColor Then
                sol_k = New SolidBrush(colKorpus)
                ficox = 16
                ficoy = 41
                If delKorpus = True Then
                    finox = 1
                    finoy = 1
                Else
                    finox = 45
                    finoy = 63
                End If
                e.Graphics.FillRectangle(sol_k, ficox, ficoy, finox, finoy)
                sol_k.Dispose()
            End If
            If Cmd2.ForeColor <> CmdR.ForeColor Then
                Dim col_sol As SolidBrush = New SolidBrush(colPolosa)
                Dim kor_x, kor_y As Single, col_x, col_y As Single
                kor_x = 5 : kor_y = 28
                If delPolosa = True Then
                    col_y = 1
                    col_x = 1
                Else
                    col_y = 65
                    col_x = 15
                End If
                ' The stripe is 65 wide and 15 tall at (5,28), drawn over the head and body.
                e.Graphics.FillRectangle(col_sol, kor_x, kor_y, col_y, col_x)
                col_sol.Dispose()
            End If
            If Cmd3.ForeColor <> CmdR.ForeColor Then
                sol_kr = New SolidBrush(colKrug)
                ficox = 24
                ficoy = 29
                If delKrug = True Then
                    finox = 1
                    finoy = 1
                Else
                    finox = 23
                    finoy = 23
                End If
                start_angle = 0
                sweep_angle = 360
                ' The 23x23 circle at (24,29) is drawn last and sits inside the stripe's
                ' horizontal span.
                e.Graphics.FillPie(sol_kr, ficox, ficoy, finox, finoy, start_angle, sweep_angle)
                sol_kr.Dispose()
            End If
        End If

    End Sub

    Private Sub GroupBox5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GroupBox5.MouseMove
        If ChkGost.Checked = False Then
            ' The tooltip is set only when empty, so it is not reassigned on every mouse move.
            If ToolTip1.GetToolTip(GroupBox5) = "" Then
                ToolTip1.SetToolTip(GroupBox5, "Чтобы скрыть те метки, которые не могут быть вместе" + vbCrLf + _
                "с уже выбранными метками, поставьте флажок 'Скрывать" + vbCrLf + _
                "цвета меток согласно ГОСТ'.")
            End If
        Else
            ' With ChkGost checked, the hint about checking it is removed.
            ToolTip1.SetToolTip(GroupBox5, "")
        End If
    End Sub


    Private Sub BtnP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnP.Click
        ' The first call opens the help file and the second moves it to topic id "8".
        Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace)
        Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace, HelpNavigator.TopicId, "8")
    End Sub

    Private Sub LstSMD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSMD.Click
        ' Each of the three SMD marking schemes gets its own explanation; any other index leaves
        ' TxtStatus unchanged.
        If LstSMD.SelectedIndex = 0 Then
            TxtStatus.Text = "Первые две или четыре цифры указывают значение в омах последняя – количество нулей." & _
                " При необходимости к значащим цифрам может добавляться буква R для обозначения десятичной точки."
        End If
        If LstSMD.SelectedIndex = 1 Then
            TxtStatus.Text = "Резисторы с допуском 1 % типоразмера 0603 маркируются двумя цифрами и одной буквой." & _
                " Цифры задают код мантиссы, а буква — показатель степени по основанию 10."
        End If
        If LstSMD.SelectedIndex = 2 Then
            TxtStatus.Text = "В зависимости от точности резистора номинал кодируется в виде 3 или 4-х символов." & _
               " 3-х символьный код соответствует общепринятым стандартам. Трактовка цифр 7, 8, 9 в последнем символе отличается от стандартов." & _
               " 4-х символьный код отличаеется множителем. Буква R выполняет роль десятичной запятой, или, если она стоит в конце, то указывает на диапазон."
        End If

    End Sub


    Private Sub LstSMD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LstSMD.SelectedIndexChanged
        ' Same pattern as for selDetal: with no selection, selSMD ends at Items.Count, no Case
        ' below matches, and the four combos stay empty.
        For selSMD = 0 To LstSMD.Items.Count - 1
            If LstSMD.GetSelected(selSMD) Then
                LblListSMD.Text = CStr(selSMD)
                Exit For
            End If
        Next selSMD

        ' All four combos are emptied, including their typed text, so a code from the previous
        ' scheme is not carried over.
        CboSMD1.Items.Clear()
        CboSMD1.Text = ""
        CboSMD2.Items.Clear()
        CboSMD2.Text = ""
        CboSMD3.Items.Clear()
        CboSMD3.Text = ""
        CboSMD4.Items.Clear()
        CboSMD4.Text = ""

        Select Case selSMD
            Case 0, 2
                CboSMD4.Visible = True
                ' Digits are added as Integer items, while "" and "R" are strings, so SelectedItem
                ' holds either type. Each combo ends up with 12 entries.
                For ns = 0 To 9
                    CboSMD1.Items.Add(ns)
                    CboSMD2.Items.Add(ns)
                    CboSMD3.Items.Add(ns)
                    CboSMD4.Items.Add(ns)
                Next
                CboSMD1.Items.Add("")
                CboSMD2.Items.Add("")
                CboSMD3.Items.Add("")
                CboSMD4.Items.Add("")
                CboSMD1.Items.Add("R")
                CboSMD2.Items.Add("R")
                CboSMD3.Items.Add("R")
                CboSMD4.Items.Add("R")
            Case 1
                ' This scheme uses two digits plus a letter, so the fourth position is hidden. Its
                ' third combo holds only the 12 letters that CboSMD3_KeyPress also accepts.
                CboSMD4.Visible = False
                For ns = 0 To 9
                    CboSMD1.Items.Add(ns)
                    CboSMD2.Items.Add(ns)
                Next
                CboSMD3.Items.Add("R")
                CboSMD3.Items.Add("S")
                CboSMD3.Items.Add("A")
                CboSMD3.Items.Add("B")
                CboSMD3.Items.Add("C")
                CboSMD3.Items.Add("D")
                CboSMD3.Items.Add("E")
                CboSMD3.Items.Add("F")
                CboSMD3.Items.Add("X")
                CboSMD3.Items.Add("Y")
                CboSMD3.Items.Add("H")
                CboSMD3.Items.Add("Z")
        End Select


    End Sub

    Private Sub CboSMD1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSMD1.KeyPress

        If selSMD = 0 Or selSMD = 2 Then
            ' The typed character is replaced by whatever Only_NumberA_F returns for it, given the
            ' allowed-character string of the current scheme. For any other selSMD value the key
            ' is not filtered.
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890R")
        End If
        If selSMD = 1 Then
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890")
        End If
    End Sub

    Private Sub CboSMD1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSMD1.SelectedIndexChanged
        ' Every selection change in this combo recalculates through VvodSMD, whatever the scheme.
        VvodSMD()
    End Sub

    Private Sub CboSMD2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSMD2.KeyPress
        If selSMD = 0 Or selSMD = 2 Then
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890R")
        End If
        If selSMD = 1 Then
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890")
        End If
    End Sub

    Private Sub CboSMD2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSMD2.SelectedIndexChanged
        VvodSMD()
    End Sub

    Private Sub CboSMD3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSMD3.KeyPress
        If selSMD = 0 Or selSMD = 2 Then
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890R")
        End If
        If selSMD = 1 Then
            ' For scheme 1 the third position also accepts the letters listed in
            ' LstSMD_SelectedIndexChanged.
            e.KeyChar = Only_NumberA_F(e.KeyChar, "1234567890SRABCDEFXYHZ")
        End If
    End Sub

    Private Sub CboSMD3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSMD3.SelectedIndexChanged
        ' For schemes 0 and 2 the third position is just another digit, so it recalculates like
        ' the first two combos.
        If selSMD = 0 Or selSMD = 2 Then
            VvodSMD()
        End If
        If selSMD = 1 Then
            ' The letter's index is stored in selCboSMD3 before VvodSMD runs. For any other selSMD
            ' value VvodSMD is not called here.
            selCboSMD3 = CboSMD3.SelectedIndex
            VvodSMD()
        End If
    End Sub

End Class
