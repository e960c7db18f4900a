''' <summary>
''' Drives the main form with capacitor part types 5 to 9 and checks several results: the decoded
''' value, voltage and tolerance text, the mark labels, the messages for missing marks, and the
''' colours painted on the capacitor picture. Each test builds its own form in the inherited field.
''' Between runs, a test switches type by setting LstTipDet.SelectedIndex.
''' </summary>
<TestFixture>
Public Class CapacitorTests
    Inherits MainFormTests

    <Test>
    Public Sub ThreeMarksElectrolyticGiveValueAndVoltage()
        f = MainForm(5)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_2, f.Cmd3, f.Label6_7)
        f.CmdR.PerformClick()
        ' The first mark reads as 22 and the second as a factor of 10^2, so the value is 2200 pF,
        ' also shown as 2,2 nF and 0,0022 µF. For this type the third mark reads as 50 V.
        Assert.That(f.TxtR.Text, [Is].EqualTo("2200пФ= 2,2нФ= 0,0022мкФ  50 В"))
        Assert.That(f.LblCem_0.Text, [Is].EqualTo("22"))
        Assert.That(f.Label1m_2.BackColor, [Is].EqualTo(f.Label6_7.BackColor))
    End Sub

    <Test>
    Public Sub MarkLayoutOfEachCapacitorType()
        f = MainForm(8)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_2, f.Cmd4, f.Label6_12, f.Cmd5, f.Label6_1)
        f.CmdR.PerformClick()
        ' 4700 pF with 10% gives 4700 − 470 = 4230 up to 4700 + 470 = 5170 pF.
        Assert.That(f.TxtR.Text, [Is].EqualTo("4700пФ= 4,7нФ= 0,0047мкФ 10%; ТКЕ =  М33" & vbCrLf & "(4230 - 5170) пФ "))
        f.LstTipDet.SelectedIndex = 6
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_0, f.Cmd3, f.Label6_9, f.Cmd4, f.Label6_7)
        f.CmdR.PerformClick()
        StringAssert.StartsWith("2200000пФ= 2200нФ= 2,2мкФ 10%  50 В", f.TxtR.Text)
        ' Type 7 starts with the voltage: its value is the second mark.
        f.LstTipDet.SelectedIndex = 7
        Bands(f, f.Cmd1, f.Label6_7, f.Cmd2, f.Label6_4, f.Cmd3, f.Label6_3, f.Cmd4, f.Label6_9)
        f.CmdR.PerformClick()
        StringAssert.StartsWith("22000пФ= 22нФ= 0,022мкФ 10%  50 В", f.TxtR.Text)
        f.LstTipDet.SelectedIndex = 9
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_7, f.Cmd3, f.Label6_0, f.Cmd4, f.Label6_1, f.Cmd5, f.Label6_11, f.Cmd6, f.Label6_3)
        f.CmdR.PerformClick()
        StringAssert.StartsWith("4700пФ= 4,7нФ= 0,0047мкФ 5%; ТКЕ =  М150", f.TxtR.Text)
        Assert.That(f.LblC_5.Text, [Is].EqualTo("М150"))
    End Sub

    <Test>
    Public Sub MissingValueOrMultiplier()
        f = MainForm(7)
        Bands(f, f.Cmd1, f.Label6_7)
        f.CmdR.PerformClick()
        Assert.That(f.TxtStatus.Text, [Is].EqualTo("Нет обязательной 2-й метки"))
        f.LstTipDet.SelectedIndex = 5
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd3, f.Label6_7)
        f.CmdR.PerformClick()
        ' When the multiplier mark is skipped, the value is left as 22x10^n, but the voltage from
        ' the third mark is still read.
        Assert.That(f.TxtR.Text, [Is].EqualTo("22x10^n  50 В"))
        StringAssert.StartsWith("Отсутствующая 2-я метка 'Множитель' заменена выражением 10 в степени n.", f.TxtStatus.Text)
    End Sub

    ''' <summary>
    ''' Renders the capacitor picture into a bitmap of the control's own size and returns the pixel
    ''' at (x, y), so a test can check what was painted there.
    ''' </summary>
    Private Function Painted(ByVal x As Integer, ByVal y As Integer) As Color
        Dim picture As New Bitmap(f.PicCe1.Width, f.PicCe1.Height)
        f.PicCe1.DrawToBitmap(picture, New Rectangle(0, 0, picture.Width, picture.Height))
        Return picture.GetPixel(x, y)
    End Function

    <Test>
    Public Sub ChosenMarksPaintTheBodyAndErasingRemovesThem()
        f = MainForm(5)
        ' This pixel is taken before any mark is chosen, so it can be compared against the body
        ' after the mark is erased.
        Dim blank = Painted(30, 80)
        Bands(f, f.Cmd1, f.Label6_4, f.Cmd2, f.Label6_2, f.Cmd3, f.Label6_7)
        ' Colours are compared as ARGB values because Color equality also compares whether a
        ' colour is named, and GetPixel returns unnamed colours.
        Assert.That(Painted(30, 80).ToArgb, [Is].EqualTo(f.Label6_4.BackColor.ToArgb), "body")
        Assert.That(Painted(38, 40).ToArgb, [Is].EqualTo(f.Label6_2.BackColor.ToArgb), "circle")
        Assert.That(Painted(10, 30).ToArgb, [Is].EqualTo(f.Label6_7.BackColor.ToArgb), "head")
        f.Cmd1.PerformClick()
        ' Choosing colour label 10 right after the first mark's button erases that mark, so the
        ' body pixel must match the blank one again.
        Click(f.Label6_10)
        Assert.That(Painted(30, 80), [Is].EqualTo(blank))
        ' Type 6 paints the second mark as a stripe across the body.
        f.LstTipDet.SelectedIndex = 6
        Bands(f, f.Cmd2, f.Label6_0)
        Assert.That(Painted(8, 35).ToArgb, [Is].EqualTo(f.Label6_0.BackColor.ToArgb), "stripe")
    End Sub
End Class
