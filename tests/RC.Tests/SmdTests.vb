''' <summary>
''' Exercises the SMD resistor section of the main form, opened with part type 10. In one direction
''' a code system is picked in LstSMD and up to four characters fill CboSMD1 to CboSMD4. Pressing
''' CmdR then gives the nominal and tolerance groups in TxtR. In the other direction a value and
''' unit go into the nominal box, and the matching markings come back. Both helpers share the
''' inherited field f, which they create lazily and teardown disposes, so calls within one test keep
''' the same form. Calls expected to open a message box go through MessageBoxCaption.
''' </summary>
<TestFixture>
Public Class SmdTests
    Inherits MainFormTests

    ''' <summary>
    ''' Picks the code system and the code's characters, then presses R; returns the result.
    ''' </summary>
    Private Function Nominal(ByVal system As Integer, ByVal ParamArray code() As Object) As String
        ' The form is created only on a test's first call, so later calls reuse its state.
        If f Is Nothing Then f = MainForm(10)
        ' Choosing the system again empties the lists.
        f.LstSMD.SelectedIndex = -1
        f.LstSMD.SelectedIndex = system
        Dim lists = {f.CboSMD1, f.CboSMD2, f.CboSMD3, f.CboSMD4}
        ' Characters fill the lists from the first onward, and at most four may be given.
        For i = 0 To code.Length - 1
            lists(i).SelectedItem = code(i)
        Next
        f.CmdR.PerformClick()
        Return f.TxtR.Text
    End Function

    Private Function Marking(ByVal value As String, ByVal unit As String) As String
        If f Is Nothing Then
            f = MainForm(10)
            ' The radio button is clicked once, on creation; later calls keep that mode.
            f.RButMarkPoNom.PerformClick()
        End If
        f.TxtOprMarkPoNomSMD.Text = value
        f.CboOm_mOm.SelectedItem = unit
        f.ButMarkPoNomSMD.PerformClick()
        Return f.TxtRezM_Po_NSMD.Text
    End Function

    <Test>
    Public Sub CodeGivesNominalAndToleranceGroups()
        ' In system 0, 472 is 47 × 10² = 4700 Ω, shown as 4,7 кОм.
        Assert.That(Nominal(0, 4, 7, 2), [Is].EqualTo("4,7 кОм (1% или 5% или 10%)"))
        ' Label8 echoes the chosen characters.
        Assert.That(f.Label8.Text, [Is].EqualTo("472"))
        Assert.That(f.PanelRSMD.Visible, [Is].True)
        Click(f.LstSMD)
        StringAssert.StartsWith("Первые две или четыре цифры указывают значение в омах", f.TxtStatus.Text)
    End Sub

    <Test>
    Public Sub NominalGivesMarkings()
        ' The same 4700 Ω can be written with three digits (472) or four (470 × 10¹ = 4701).
        Assert.That(Marking("4,7", "кОм"), [Is].EqualTo("472 или 4701"))
        Assert.That(Marking("49,9", "Ом"), [Is].EqualTo("49R9 или 68S или 68X"))
        ' Three digits before the comma: the fraction is dropped, not misread.
        Dim fractional As String = Nothing
        ' A Nothing caption means no message box opened.
        Assert.That(MessageBoxCaption(Sub() fractional = Marking("124,5", "Ом")), [Is].Null)
        Assert.That(fractional, [Is].EqualTo("124R или 10A"))
        Assert.That(f.GrpOprMarkPoNomSMD.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub RStandsForTheDecimalPointInEachPosition()
        ' With R there is no multiplier, and the other digits are read around the point: R47 gives
        ' 0,47, 4R7 gives 4,7 and 47R gives 47 Ом.
        Assert.That(Nominal(0, "R", 4, 7), [Is].EqualTo("0,47 Ом (1% или 5% или 10%)"))
        Assert.That(Nominal(0, 4, "R", 7), [Is].EqualTo("4,7 Ом (1% или 5% или 10%)"))
        Assert.That(Nominal(0, 4, 7, "R"), [Is].EqualTo("47 Ом (1% или 5% или 10%)"))
        ' Four characters narrow the tolerance to 1%.
        Assert.That(Nominal(0, "R", 1, 0, 2), [Is].EqualTo("0,102 Ом (1%)"))
        Assert.That(Nominal(0, 1, "R", 0, 2), [Is].EqualTo("1,02 Ом (1%)"))
        Assert.That(Nominal(0, 1, 0, "R", 2), [Is].EqualTo("10,2 Ом (1%)"))
        Assert.That(Nominal(0, 1, 0, 2, "R"), [Is].EqualTo("102 Ом (1%)"))
    End Sub

    <Test>
    Public Sub FourDigitCodesAndToleranceGroups()
        ' 4751 is 475 × 10¹ = 4750 Ω.
        Assert.That(Nominal(0, 4, 7, 5, 1), [Is].EqualTo("4,75 кОм (1%)"))
        ' 1002 is 100 × 10² = 10 кОм, a value listed in every group.
        Assert.That(Nominal(0, 1, 0, 0, 2), [Is].EqualTo("10 кОм (1% или 2% или 5% или 10%)"))
        Assert.That(Nominal(0, 1, 3, 3), [Is].EqualTo("13 кОм (1% или 2% или 5%)"))
    End Sub

    <Test>
    Public Sub NominalMissingFromTheTablesOpensTheErrorWindow()
        ' 4711 gives 4710 Ω, but no group holds it, so the text ends in a bare space and the error
        ' window opens.
        Assert.That(Nominal(0, 4, 7, 1, 1), [Is].EqualTo("4,71 кОм "))
        Assert.That(RC.My.MyProject.Forms.FrmAbout.Visible, [Is].True)
        Assert.That(RC.My.MyProject.Forms.FrmAbout.Text, [Is].EqualTo("Ошибка"))
    End Sub

    <Test>
    Public Sub TwoDigitsAndALetterUseTheCodeTable()
        ' In system 1, two digits index a value table and the letter is a multiplier: 68 gives
        ' 499, and X takes it to 49,9; 01 with A gives 100; 96 with D gives 976 кОм; with Z it
        ' gives 0,976.
        Assert.That(Nominal(1, 6, 8, "X"), [Is].EqualTo("49,9 Ом (1%)"))
        Assert.That(f.Label8.Text, [Is].EqualTo("68X"))
        Assert.That(Nominal(1, 0, 1, "A"), [Is].EqualTo("100 Ом (1%)"))
        Assert.That(Nominal(1, 9, 6, "D"), [Is].EqualTo("976 кОм (1%)"))
        Assert.That(Nominal(1, 9, 6, "Z"), [Is].EqualTo("0,976 Ом (1%)"))
    End Sub

    <Test>
    Public Sub PhilipsLastDigitsSevenToNineAndZero()
        ' In system 2 a last digit of 0, 7, 8 or 9 multiplies 47 by 0,001, 0,01, 0,1 or 1.
        Assert.That(Nominal(2, 4, 7, 0), [Is].EqualTo("0,047 Ом (1% или 5% или 10%)"))
        Assert.That(Nominal(2, 4, 7, 7), [Is].EqualTo("0,47 Ом (1% или 5% или 10%)"))
        Assert.That(Nominal(2, 4, 7, 8), [Is].EqualTo("4,7 Ом (1% или 5% или 10%)"))
        Assert.That(Nominal(2, 4, 7, 9), [Is].EqualTo("47 Ом (1% или 5% или 10%)"))
        ' Four-digit exponents here are one less than in system 0: 4752 gives 475 × 10¹ and 1001
        ' gives 100 × 10⁰.
        Assert.That(Nominal(2, 4, 7, 5, 2), [Is].EqualTo("4,75 кОм (1%)"))
        Assert.That(Nominal(2, 1, 0, 0, 1), [Is].EqualTo("100 Ом (1% или 2% или 5% или 10%)"))
    End Sub

    <Test>
    Public Sub CodeMistakesAreReported()
        ' A fresh form, so Label8 starts empty.
        f = MainForm(10)
        Assert.That(MessageBoxCaption(Sub() Nominal(0, 4, 7)), [Is].EqualTo("Ошибка"))
        Assert.That(f.Label8.Text, [Is].EqualTo(""))
        f.CboSMD2.SelectedItem = "R"
        ' A second R is refused as soon as it is selected, before R is pressed.
        Assert.That(MessageBoxCaption(Sub() f.CboSMD3.SelectedItem = "R"), [Is].EqualTo("Ошибка"))
        ' These codes are reported under the caption "RC-color", and TxtR stays empty.
        Assert.That(MessageBoxCaption(Sub() Nominal(1, 9, 7, "A")), [Is].EqualTo("RC-color"))
        Assert.That(MessageBoxCaption(Sub() Nominal(1, 0, 0, "A")), [Is].EqualTo("RC-color"))
        Assert.That(f.TxtR.Text, [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub TypedCharactersAreFiltered()
        f = MainForm(10)
        f.LstSMD.SelectedIndex = 0
        ' Lowercase r becomes R, while x comes back as Chr(0), meaning the key is dropped.
        Assert.That(KeyPress(f.CboSMD1, "r"c), [Is].EqualTo("R"c))
        Assert.That(KeyPress(f.CboSMD1, "x"c), [Is].EqualTo(Chr(0)))
        f.LstSMD.SelectedIndex = 1
        ' System 1 refuses R in the second position but upper-cases a letter in the third.
        Assert.That(KeyPress(f.CboSMD2, "R"c), [Is].EqualTo(Chr(0)))
        Assert.That(KeyPress(f.CboSMD3, "s"c), [Is].EqualTo("S"c))
        ' A dot becomes the decimal comma, letters are dropped and backspace passes.
        Assert.That(KeyPress(f.TxtOprMarkPoNomSMD, "."c), [Is].EqualTo(","c))
        Assert.That(KeyPress(f.TxtOprMarkPoNomSMD, "a"c), [Is].EqualTo(Chr(0)))
        Assert.That(KeyPress(f.TxtOprMarkPoNomSMD, Chr(8)), [Is].EqualTo(Chr(8)))
    End Sub

    <Test>
    Public Sub NominalMistakesAreReported()
        ' A value with no digit before its comma, or with two commas, is reported as an error.
        Assert.That(MessageBoxCaption(Sub() Marking(",47", "Ом")), [Is].EqualTo("Ошибка"))
        Assert.That(MessageBoxCaption(Sub() Marking("4,7,1", "Ом")), [Is].EqualTo("Ошибка"))
        Assert.That(f.TxtRezM_Po_NSMD.Text, [Is].EqualTo(""))
        ' Four significant digits are refused with a message written into the result box.
        Assert.That(Marking("4701", "Ом"), [Is].EqualTo("Все 4 знака - значащие цифры, такая точность номинала не поддерживается."))
    End Sub
End Class
