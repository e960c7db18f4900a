''' <summary>
''' Reads resistor colour marks on the main form and checks the nominal, tolerance and range text,
''' the status messages and the band colours copied onto the picture. Bands is given pairs of a mark
''' button and a colour label; CmdR then computes the result, and BtnClear resets the form between
''' runs. The cases cover three to six marks and missing digits, where the form lists candidate
''' table nominals or gives a range. They also cover the GOST box, which hides colours that fit no
''' table value.
''' </summary>
<TestFixture>
Public Class ResistorBandTests
    Inherits MainFormTests

    <Test>
    Public Sub FourBandsGiveNominalToleranceAndRange()
        f = MainForm(1)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2, f.Cmd4, f.Label6_11)
        f.CmdR.PerformClick()
        ' Digits 4 and 7 times 10^2 give 4700 Ω. 5% of that is 235 Ω, so the range is 4465 to 4935
        ' Ω.
        Assert.That(f.TxtR.Text, [Is].EqualTo("4,7 кОм 5%" & vbCrLf & "(4,465 - 4,935) кОм"))
        StringAssert.EndsWith("Проверка результата: полученный номинал соответствует группе допуска.", f.TxtStatus.Text)
        Assert.That(f.Label5_0.BackColor, [Is].EqualTo(f.Label6_4.BackColor))
        Assert.That(f.Label7_3.BackColor, [Is].EqualTo(f.Label6_11.BackColor))
        Assert.That(f.LblR_2.Text, [Is].EqualTo("^2"))
    End Sub

    <Test>
    Public Sub ThreeBandsAssumeTwentyPercent()
        f = MainForm(0)
        Assert.That(f.Cmd4.Enabled, [Is].False)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2)
        f.CmdR.PerformClick()
        ' 20% of 4700 is 940, so the range is 3760 to 5640 Ω.
        Assert.That(f.TxtR.Text, [Is].EqualTo("4,7 кОм 20%" & vbCrLf & "(3,76 - 5,64) кОм"))
        ' After Очистить the 20% is no longer set, so R says it is assumed.
        f.BtnClear.PerformClick()
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2)
        f.CmdR.PerformClick()
        StringAssert.Contains("деталь имеет всего 3 метки и это значит, что допуск = 20%", f.TxtStatus.Text)
        StringAssert.StartsWith("4,7 кОм 20%", f.TxtR.Text)
    End Sub

    <Test>
    Public Sub FiveAndSixBandsReadThreeDigitsAndTks()
        f = MainForm(2)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_5, f.Cmd4, f.Label6_1, f.Cmd5, f.Label6_1)
        f.CmdR.PerformClick()
        ' The three digits 475 times 10^1 give 4750 Ω. 1% of that is 47,5 Ω, so the range is
        ' 4702,5 to 4797,5 Ω.
        Assert.That(f.TxtR.Text, [Is].EqualTo("4,75 кОм 1%" & vbCrLf & "(4,7025 - 4,7975) кОм"))
        f.LstTipDet.SelectedIndex = 3
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_5, f.Cmd4, f.Label6_1, f.Cmd5, f.Label6_1, f.Cmd6, f.Label6_2)
        f.CmdR.PerformClick()
        StringAssert.StartsWith("4,75 кОм 1%; ТКС = 50 %/C", f.TxtR.Text)
        Assert.That(f.LblR_5.Text, [Is].EqualTo("50 %/C"))
    End Sub

    <Test>
    Public Sub WireWoundReadsSilverAsTenthAndHasNoTableForThreePercent()
        f = MainForm(4)
        Bands(f, f.Cmd1, f.Label6_2, f.Cmd2, f.Label6_2, f.Cmd3, f.Label6_12, f.Cmd4, f.Label6_3)
        f.CmdR.PerformClick()
        ' Here the third mark, label 12, acts as a factor of 0,1, so 22 × 0,1 = 2,2 Ω. 3% of that
        ' is 0,066, giving 2,134 to 2,266 Ω.
        Assert.That(f.TxtR.Text, [Is].EqualTo("2,2 Ом  3%" & vbCrLf & "(2,134 - 2,266) Ом "))
        Assert.That(f.TxtStatus.Text, [Is].EqualTo("Для данной группы допуска ( 3%) проверка полученного номинала не проводилась, т.к., видимо, номиналы не регламентируются - автор не располагает таблицей соответствия <Допуск - Номинал>."))
    End Sub

    <Test>
    Public Sub MissingFirstBandGivesRangeOrTableNominals()
        f = MainForm(1)
        Bands(f, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2)
        f.CmdR.PerformClick()
        ' With the first digit unknown it can be anything from 1 to 9, so 17 × 100 = 1700 Ω and 97
        ' × 100 = 9700 Ω bound the range.
        Assert.That(f.TxtR.Text, [Is].EqualTo("От 1,7 кОм" & vbCrLf & "до 9,7 кОм"))
        f.BtnClear.PerformClick()
        Bands(f, f.Cmd2, f.Label6_7, f.Cmd4, f.Label6_11)
        f.CmdR.PerformClick()
        ' Without a multiplier, the form instead lists the 5% table nominals whose second digit is
        ' 7.
        Assert.That(f.TxtR.Text, [Is].EqualTo("27x10^n Ом  5%" & vbCrLf & "47x10^n Ом  5%"))
        StringAssert.StartsWith("Указаны не все метки", f.TxtStatus.Text)
    End Sub

    <Test>
    Public Sub FiveBandsWithOneDigitMissingListTableNominals()
        f = MainForm(2)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd5, f.Label6_1)
        f.CmdR.PerformClick()
        ' With the third digit missing, the candidate is the table nominal 475, and the multiplier
        ' is left open.
        Assert.That(f.TxtR.Text, [Is].EqualTo("475x10^n Ом  1%"))
        ' Only the second digit: 110, whose first digit is also 1, is listed too.
        f.BtnClear.PerformClick()
        Bands(f, f.Cmd2, f.Label6_1, f.Cmd5, f.Label6_11)
        f.CmdR.PerformClick()
        StringAssert.StartsWith("110x10^n Ом  5%", f.TxtR.Text)
        ' No third digit and no tolerance: the range starts at 0.
        f.BtnClear.PerformClick()
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd4, f.Label6_1)
        f.CmdR.PerformClick()
        ' The third digit can be 0 to 9, so the lowest value is 470 × 10 = 4700 Ω.
        StringAssert.StartsWith("От 4,7 кОм", f.TxtR.Text)
    End Sub

    <Test>
    Public Sub GostFilterHidesColoursAndAssumesTolerance()
        f = MainForm(1)
        f.ChkGost.Checked = True
        Bands(f, f.Cmd1, f.Label6_4)
        f.Cmd2.PerformClick()
        ' Only 43 and 47 of the 5% table start with 4.
        Assert.That(VisibleColours(), [Is].EqualTo({3, 7}))
        Assert.That(f.LblR_3.Text, [Is].EqualTo("5%"))
        StringAssert.Contains("предполагается допуск 5%", f.TxtStatus.Text)
        f.LstTipDet.SelectedIndex = 2
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7)
        f.Cmd3.PerformClick()
        ' 470 and 475 of the 0,5% table.
        Assert.That(VisibleColours(), [Is].EqualTo({0, 5}))
        Assert.That(f.LblR_4.Text, [Is].EqualTo("0,5%"))
        ' The assumed 0,5% tolerance is also painted as the fifth band, using the colour of label
        ' 5.
        Assert.That(f.Label5_4.BackColor, [Is].EqualTo(f.Label6_5.BackColor))
        f.ChkGost.Checked = False
    End Sub

    ''' <summary>
    ''' Returns the indexes, out of the 13 colour labels, of those currently visible; each label is
    ''' found by name anywhere in the form.
    ''' </summary>
    Private Function VisibleColours() As Integer()
        Return Enumerable.Range(0, 13).Where(Function(i) f.Controls.Find("Label6_" & i, True)(0).Visible).ToArray()
    End Function

    <Test>
    Public Sub EraseAndCleanRemoveBands()
        f = MainForm(1)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7)
        f.Cmd1.PerformClick()
        ' Choosing label 10 for the first mark erases that mark, which clears both its band and
        ' its label text.
        Click(f.Label6_10)
        Assert.That(f.Label5_0.Visible, [Is].False)
        Assert.That(f.LblR_0.Text, [Is].EqualTo(""))
        f.CmdR.PerformClick()
        StringAssert.StartsWith("От ", f.TxtR.Text)
        f.BtnClear.PerformClick()
        Assert.That(f.TxtR.Text, [Is].EqualTo(""))
        Assert.That(f.Label5_1.Visible, [Is].False)
        Assert.That(f.TxtStatus.Text, [Is].EqualTo("Очистка всех ранее полученных результатов."))
        f.CmdR.PerformClick()
        ' After a clear, pressing R with no marks at all asks for at least one of the first two
        ' marks.
        Assert.That(f.TxtStatus.Text, [Is].EqualTo("Укажите хотя бы одну из 2-х первых меток"))
    End Sub
End Class
