''' <summary>
''' Tests the reverse mode, where the nominal, tolerance, voltage and ТКС or ТКЕ are chosen from
''' drop-down lists and the form paints the matching marks and writes the result. MarkingMode opens
''' a form for a part type and selects that mode. The other tests then pick list items and check
''' TxtRezult, the band labels and which lists are visible. The last test checks that the chosen
''' mode is kept when a new form is opened.
''' </summary>
<TestFixture>
Public Class MarkingFromNominalTests
    Inherits MainFormTests

    ''' <summary>
    ''' Stores the form in the inherited field as well as returning it, so callers can ignore the
    ''' return value.
    ''' </summary>
    Private Function MarkingMode(ByVal partType As Integer) As RC.frmRC
        f = MainForm(partType)
        f.RButMarkPoNom.PerformClick()
        Return f
    End Function

    <Test>
    Public Sub NominalListsGiveBandColoursAndResult()
        MarkingMode(1)
        Pick(f.cbo1c, "4")
        Pick(f.cbo2c, "7")
        Pick(f.cboMno, "100")
        Pick(f.cboDopusk, "5%")
        ' Digits 4 and 7 with multiplier 100 give 47 × 100 = 4700 Ω. 5% of that is 235, so the
        ' range is 4465 to 4935 Ω.
        Assert.That(f.TxtRezult.Text, [Is].EqualTo("4,7 кОм 5%" & vbCrLf & "(4,465 - 4,935) кОм"))
        ' The painted bands must carry the same colours as labels 4, 7, 2 and 11, the labels used
        ' for these values when reading marks.
        Assert.That({f.Label5_0.BackColor, f.Label5_1.BackColor, f.Label5_2.BackColor, f.Label5_3.BackColor},
                    [Is].EqualTo({f.Label6_4.BackColor, f.Label6_7.BackColor, f.Label6_2.BackColor, f.Label6_11.BackColor}))
    End Sub

    <Test>
    Public Sub EachPartTypeShowsItsLists()
        Dim shown = Function() New Boolean() {f.cbo1c.Visible, f.cbo2c.Visible, f.cbo3c.Visible, f.cboDopusk.Visible, f.cboUc.Visible, f.cboTKS.Visible}
        MarkingMode(0)
        Assert.That(shown(), [Is].EqualTo({True, True, False, False, False, False}))
        f.LstTipDet.SelectedIndex = 3
        Assert.That(shown(), [Is].EqualTo({True, True, True, True, False, True}))
        Assert.That(f.Label7.Text, [Is].EqualTo("ТКС"))
        f.LstTipDet.SelectedIndex = 5
        Assert.That(shown(), [Is].EqualTo({True, False, False, False, True, False}))
        f.LstTipDet.SelectedIndex = 9
        Assert.That(shown(), [Is].EqualTo({True, True, True, True, False, True}))
        Assert.That(f.Label7.Text, [Is].EqualTo("ТКЕ"))
    End Sub

    <Test>
    Public Sub GostBoxNarrowsTheLists()
        MarkingMode(1)
        ' Each list is focused before its items are read, because the checks here expect its
        ' contents to be filled on focus.
        f.cboDopusk.Focus()
        Assert.That(Items(f.cboDopusk), [Is].EqualTo({"0,005%", "1%", "2%", "0,01%", "0,02%", "0,5%", "0,25%", "0,1%", "0,05%", " ", "5%", "10%"}))
        f.ChkGost.Checked = True
        Pick(f.cbo1c, "4")
        f.cbo2c.Focus()
        ' With the GOST box checked and 4 as the first digit, only the table values 43 and 47
        ' remain, so the second-digit list keeps just 3 and 7.
        Assert.That(Items(f.cbo2c), [Is].EqualTo({"3", "7"}))
        f.cboDopusk.Focus()
        Assert.That(Items(f.cboDopusk), [Is].EqualTo({" ", "5%", "10%"}))
        f.ChkGost.Checked = False
    End Sub

    <Test>
    Public Sub BlankItemErasesTheBand()
        MarkingMode(1)
        Pick(f.cbo1c, "4")
        Assert.That(f.Label5_0.Visible, [Is].True)
        Pick(f.cbo1c, " ")
        Assert.That(f.Label5_0.Visible, [Is].False)
        Assert.That(f.LblR_0.Text, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub CapacitorVoltageList()
        MarkingMode(5)
        Pick(f.cbo1c, "22")
        Pick(f.cboMno, "100")
        f.cboUc.Focus()
        Assert.That(Items(f.cboUc), [Is].EqualTo({"4 В", "6,3 В", "10 В", "16 В", "40 В", "25 или 20 В", "32 или 30 В", "50 В", "3,2 В", "63 В", " ", "1,6 В", "2,5 В"}))
        Pick(f.cboUc, "50 В")
        Assert.That(f.LblCe_3.Text, [Is].EqualTo("50 В"))
        Assert.That(f.TxtRezult.Text, [Is].EqualTo("2200пФ= 2,2нФ= 0,0022мкФ  50 В"))
    End Sub

    <Test>
    Public Sub SwitchingTheModeBackAndForthIsKept()
        f = MainForm(1)
        f.RButNomPoMark.PerformClick()
        ' The active group sits at (309, 193), while the inactive group and GroupBox5 are moved
        ' out of sight to Top 1000.
        Assert.That(f.GrpOprNomPoMark.Location, [Is].EqualTo(New Point(309, 193)))
        Assert.That(f.GroupBox5.Top, [Is].EqualTo(30))
        f.RButMarkPoNom.PerformClick()
        Assert.That(f.GrpOprMarkPoNom.Location, [Is].EqualTo(New Point(309, 193)))
        Assert.That(f.GrpOprNomPoMark.Top, [Is].EqualTo(1000))
        Assert.That(f.GroupBox5.Top, [Is].EqualTo(1000))
        Assert.That({RC.My.MySettings.Default.O1, RC.My.MySettings.Default.O2}, [Is].EqualTo({False, True}))
        ' The next start opens in the mode chosen last.
        Using again = MainForm(1)
            Assert.That(again.GrpOprMarkPoNom.Location, [Is].EqualTo(New Point(309, 193)))
        End Using
        f.RButNomPoMark.PerformClick()
        Assert.That(f.GrpOprNomPoMark.Location, [Is].EqualTo(New Point(309, 193)))
        Assert.That(f.GrpOprMarkPoNom.Top, [Is].EqualTo(1000))
        Assert.That({RC.My.MySettings.Default.O1, RC.My.MySettings.Default.O2}, [Is].EqualTo({True, False}))
    End Sub
End Class
