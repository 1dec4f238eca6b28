''' <summary>
''' Where jobs 7 and 8 put the text on the page, read from the page drawn as a picture, in
''' hundredths of an inch (Mono's PDF would put it in points).
''' </summary>
Public Class PositionTests

    <Fact>
    Public Sub NumbersGoToTheChosenOddOrEvenPagePosition()
        Driver.Run(
            Sub(d)
                Dim m = d.Main
                ' Both arrays run from the left edge to the right edge in the same order, so an
                ' index means the same spot on either page.
                Dim odd = {m.RadioButtonLeftEdgeOdd, m.RadioButtonLeftMarginOdd, m.RadioButtonMidLeftOdd, m.RadioButtonCenterOdd,
                           m.RadioButtonMidRightOdd, m.RadioButtonRightMarginOdd, m.RadioButtonRightEdgeOdd}
                Dim even = {m.RadioButtonLeftEdgeEven, m.RadioButtonLeftMarginEven, m.RadioButtonMidLeftEven, m.RadioButtonCenterEven,
                            m.RadioButtonMidRightEven, m.RadioButtonRightMarginEven, m.RadioButtonRightEdgeEven}
                ' These checks share that index order. The three middle ones test the text's
                ' centre at one, two and three quarters of 850 (212.5, 425, 637.5). The margin
                ' checks use 100 and 750, and the edge checks use under 10 and over 760.
                Dim atSpot As Func(Of Rectangle, Boolean)() = {
                    Function(r) r.Left < 10, Function(r) Math.Abs(r.Left - 100) < 10, Function(r) Math.Abs(r.Left + r.Width / 2 - 212.5) < 10,
                    Function(r) Math.Abs(r.Left + r.Width / 2 - 425) < 10, Function(r) Math.Abs(r.Left + r.Width / 2 - 637.5) < 10,
                    Function(r) Math.Abs(r.Right - 750) < 15, Function(r) r.Left > 760}
                For i = 0 To 6
                    odd(i).Checked = True
                    ' Even is set to the mirror index 6 - i, so odd and even differ on every pass
                    ' except i = 3, when both are 3.
                    even(6 - i).Checked = True
                    d.Enter("1", "1")
                    ' The first Print Next press prints 1, an odd page. The second press is then
                    ' judged at the even spot.
                    Assert.True(atSpot(i)(d.Drawn(m.PrintDocument1, m.ButtonPrintNext).Single()), "odd " & odd(i).Text)
                    Assert.True(atSpot(6 - i)(d.Drawn(m.PrintDocument1, m.ButtonPrintNext).Single()), "even " & even(6 - i).Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub InchesFromTopIsKeptOnThePage()
        Driver.Run(
            Sub(d)
                ' Each case is the text typed, then the lowest and highest top allowed. "12.00"
                ' asks for more than the 1100-high page allows, so the text must still end on the
                ' page.
                For Each c In {Tuple.Create("01.00", 80, 92), Tuple.Create("00.10", 0, 10), Tuple.Create("12.00", 1060, 1090)}
                    d.Main.MaskedTextBoxInchesFromTop.Text = c.Item1
                    Dim r = d.Drawn(d.Main.PrintDocument1, d.Main.ButtonPrintNext).Single()
                    Assert.InRange(r.Top, c.Item2, c.Item3)
                    Assert.InRange(r.Bottom, 1, 1100)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub LettersGoToTheOddOrEvenPagePositionOfTheirCode()
        Driver.Run(
            Sub(d)
                ' Left edge is chosen for odd pages only, so a letter counting as even should
                ' ignore it.
                d.Main.RadioButtonLeftEdgeOdd.Checked = True
                d.Enter("b", "b")
                ' "b" still lands in the 380–440 band, because it is placed by the even-page
                ' setting.
                Assert.InRange(d.Drawn(d.Main.PrintDocument1, d.Main.ButtonPrintNext).Single().Left, 380, 440)
                d.Enter("a", "b")
                ' Printing a through b gives two pages: "a" at the odd left edge and "b" at the
                ' even spot.
                Dim pages = d.Drawn(d.Main.PrintDocument7, d.Main.ButtonPrintAll)
                Assert.InRange(pages(0).Left, 0, 10)
                Assert.InRange(pages(1).Left, 380, 440)
            End Sub)
    End Sub

End Class
