' Reconfigures the form's input controls according to the integer selDetal, which must be set
' before any of these routines runs. NomVid empties every selection combo box and the result text,
' then shows or hides the combos and their labels case by case for selDetal 0 to 9. Nom_Mark and
' Mark_Nom switch between two panel arrangements by moving group boxes to the shared spot (309,
' 193) or parking them at y 1000. selDetal 10 has its own branch in both, using the SMD group
' boxes instead.
Partial Public Class frmRC

#Region " Программа - Цветовая маркировка резисторов "

    Sub NomVid()
        ' Clearing runs before any visibility change, so entries left from the previous selection
        ' never survive. For selDetal 10 or any value outside 0–9, no branch below matches, so
        ' only the clearing happens and visibility stays as it was.
        cbo1c.Items.Clear() : cbo1c.Text = ""
        cbo2c.Items.Clear() : cbo2c.Text = ""
        cbo3c.Items.Clear() : cbo3c.Text = ""
        cboMno.Items.Clear() : cboMno.Text = ""
        cboDopusk.Items.Clear() : cboDopusk.Text = ""
        cboUc.Items.Clear() : cboUc.Text = ""
        cboTKS.Items.Clear() : cboTKS.Text = ""
        TxtRezult.Text = ""

        ' Cases 0, 1 and 4 show two colour combos, and only case 0 also hides the tolerance combo
        ' and Label4.
        If selDetal = 0 Or selDetal = 1 Or selDetal = 4 Then
            cbo1c.Visible = True
            cbo2c.Visible = True
            cbo3c.Visible = False
            cboUc.Visible = False
            Label5.Visible = False
            cboTKS.Visible = False
            Label7.Visible = False
            If selDetal = 0 Then
                cboDopusk.Visible = False
                Label4.Visible = False
            Else
                cboDopusk.Visible = True
                Label4.Visible = True
            End If
        End If

        ' Case 2 is the two-combo layout plus cbo3c, with tolerance shown.
        If selDetal = 2 Then
            cbo1c.Visible = True
            cbo2c.Visible = True
            cbo3c.Visible = True
            cboUc.Visible = False
            Label5.Visible = False
            cboTKS.Visible = False
            Label7.Visible = False
            cboDopusk.Visible = True
            Label4.Visible = True
        End If

        ' Label7's caption is reassigned on every visit because cases 8 and 9 reuse the same label
        ' with different text.
        If selDetal = 3 Then
            cbo1c.Visible = True
            cbo2c.Visible = True
            cbo3c.Visible = True
            cboUc.Visible = False
            Label5.Visible = False
            cboTKS.Visible = True
            Label7.Visible = True
            Label7.Text = "ТКС"
            cboDopusk.Visible = True
            Label4.Visible = True
        End If

        ' Cases 5 to 7 show a single combo together with cboUc and Label5. Only case 5 hides the
        ' tolerance combo, and cases 6 and 7 produce identical layouts.
        If selDetal = 5 Then
            cbo1c.Visible = True
            cbo2c.Visible = False
            cbo3c.Visible = False
            cboUc.Visible = True
            Label5.Visible = True
            cboTKS.Visible = False
            Label7.Visible = False
            cboDopusk.Visible = False
            Label4.Visible = False
        End If

        If selDetal = 6 Then
            cbo1c.Visible = True
            cbo2c.Visible = False
            cbo3c.Visible = False
            cboUc.Visible = True
            Label5.Visible = True
            cboTKS.Visible = False
            Label7.Visible = False
            cboDopusk.Visible = True
            Label4.Visible = True
        End If

        If selDetal = 7 Then
            cbo1c.Visible = True
            cbo2c.Visible = False
            cbo3c.Visible = False
            cboUc.Visible = True
            Label5.Visible = True
            cboTKS.Visible = False
            Label7.Visible = False
            cboDopusk.Visible = True
            Label4.Visible = True
        End If

        ' Case 8 pairs two combos with cboTKS, and case 9 is the same plus cbo3c.
        If selDetal = 8 Then
            cbo1c.Visible = True
            cbo2c.Visible = True
            cbo3c.Visible = False
            cboUc.Visible = False
            Label5.Visible = False
            cboTKS.Visible = True
            Label7.Visible = True
            Label7.Text = "ТКЕ"
            cboDopusk.Visible = True
            Label4.Visible = True
        End If

        If selDetal = 9 Then
            cbo1c.Visible = True
            cbo2c.Visible = True
            cbo3c.Visible = True
            cboUc.Visible = False
            Label5.Visible = False
            cboTKS.Visible = True
            Label7.Visible = True
            Label7.Text = "ТКЕ"
            cboDopusk.Visible = True
            Label4.Visible = True
        End If


    End Sub

    Sub Nom_Mark()
        ' Any value below 10, negatives included, takes this branch, which restores GroupBox5 and
        ' GroupBox0 to Top 30 and 306. The selDetal 10 branch leaves them alone, so after Mark_Nom
        ' they stay at 1000.
        If selDetal < 10 Then
            GroupBox5.Top = 30
            GroupBox0.Top = 306
            GrpOprNomPoMark.Location = New Point(309, 193)
            GrpOprMarkPoNom.Location = New Point(309, 1000)
            GrpSMDKodMark.Visible = False
            GrpOprMarkPoNomSMD.Visible = False
        End If

        If selDetal = 10 Then
            GrpSMDKodMark.Visible = True
            GrpOprNomPoMark.Location = New Point(309, 193)
            GrpOprMarkPoNom.Location = New Point(309, 1000)
            GrpSMDKodMark.Visible = True
            GrpOprMarkPoNomSMD.Visible = False
        End If
    End Sub

    Sub Mark_Nom()
        ' This mirrors Nom_Mark by parking GroupBox5 and GroupBox0 and swapping which panel sits
        ' at (309, 193).
        If selDetal < 10 Then
            GroupBox5.Top = 1000
            GroupBox0.Top = 1000
            GrpOprMarkPoNom.Location = New Point(309, 193)
            GrpOprNomPoMark.Location = New Point(309, 1000)
            GrpSMDKodMark.Visible = False
            GrpOprMarkPoNomSMD.Visible = False
        End If
        ' For selDetal 10 both ordinary panels are parked, and the SMD panel takes the shared
        ' position instead. Values above 10 match neither branch and change nothing.
        If selDetal = 10 Then
            GrpOprMarkPoNom.Location = New Point(309, 1000)
            GrpOprNomPoMark.Location = New Point(309, 1000)
            GrpSMDKodMark.Visible = False
            GrpOprMarkPoNomSMD.Visible = True
            GrpOprMarkPoNomSMD.Location = New Point(309, 193)
        End If
    End Sub

#End Region
End Class
