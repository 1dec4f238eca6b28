''' <summary>Jobs 3 to 6: font, paper size, text to follow and leading zeros.</summary>
Public Class OptionTests

    <Fact>
    Public Sub ChangeFontSetsThePrintFontAndColourAndRecomputesInchesFromTop()
        Driver.Run(
            Sub(d)
                ' These are preset on the dialog, which Driver.Answer accepts, so the test expects
                ' them to become the print font and the red ink.
                Dim chosen As New Font("Arial", 24, FontStyle.Bold)
                d.Main.FontDialog1.Font = chosen
                d.Main.FontDialog1.Color = Color.Red
                d.Click(d.Main.ButtonSelectFont)
                AssertInchesFromTopFollows(1099, d.Main)
                ' Only red pixels count, and the ink of one 24-point line must be 20 to 40
                ' hundredths of an inch high.
                Assert.InRange(d.Drawn(d.Main.PrintDocument1, d.Main.ButtonPrintNext, Color.Red).Single().Height, 20, 40)
            End Sub)
    End Sub

    ''' <summary>
    ''' The box holds the lowest start in inches: the paper length (in hundredths, less one) less
    ''' the 0.2 inch margin and the print font's height; the label shows it as the Max.
    ''' </summary>
    Private Shared Sub AssertInchesFromTopFollows(paperLength As Single, main As ezbse401demo.FormMain)
        ' Worked example: on the 1099 paper with a font height of 37, (1099 - 20 - 37) / 100 gives
        ' 10.42.
        Dim lowest = (paperLength - 20 - main.FontDialog1.Font.GetHeight()) / 100
        Dim inches = main.MaskedTextBoxInchesFromTop.Text
        ' The range lets the two-decimal box sit up to 0.011 below the exact value but barely
        ' above it.
        Assert.InRange(CSng(inches), lowest - 0.011, lowest + 0.001)
        Assert.Equal("Inches From Top (Min=0.2 Max=" & inches & ")", main.LabelInchesFromTop.Text)
    End Sub

    <Fact>
    Public Sub PaperSizeRecomputesInchesFromTop()
        Driver.Run(
            Sub(d)
                ' Paper size 2 is checked against a length of 1399 and size 1 against 1099, and
                ' each choice recomputes the box at once.
                d.Main.RadioButtonPaperSize2.Checked = True
                AssertInchesFromTopFollows(1399, d.Main)
                d.Main.RadioButtonPaperSize1.Checked = True
                AssertInchesFromTopFollows(1099, d.Main)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypedSpacesBecomeUnderscoresThatPrintAsSpaces()
        Driver.Run(
            Sub(d)
                Assert.True(d.Main.TextBoxTextToPrecedePageNumber.ReadOnly)
                Assert.Equal("Demo_", d.Main.TextBoxTextToPrecedePageNumber.Text)
                d.Main.TextBoxTextToFollowPageNumber.Text = "x y"
                Assert.Equal("x_y", d.Main.TextBoxTextToFollowPageNumber.Text)
                ' The caret stays just after the replaced character.
                Assert.Equal(2, d.Main.TextBoxTextToFollowPageNumber.SelectionStart)
                ' Underscores print as spaces, so Pages reads the words 1x and y and joins them
                ' back as 1x y.
                d.Prints(d.Main.ButtonPrintNext, "2/2", "1x y")
                d.Enter("q", "q")
                d.Prints(d.Main.ButtonPrintNext, "r/r", "qx y")
            End Sub)
    End Sub

    <Fact>
    Public Sub LeadingZerosPadToTheFieldAndALongerNumberWidensIt()
        Driver.Run(
            Sub(d)
                d.Main.CheckBoxLeadingZeros.Checked = True
                ' Each row holds the digits, beginning, ending, printed text and the digits box
                ' afterwards. A number longer than the field, such as 12345 in 3, prints whole and
                ' widens the box to 5. An ending of 1234 widens 2 to 4, so 7 prints as 0007.
                For Each c In {({"2", "7", "7", "07", "2"}), ({"3", "42", "42", "042", "3"}), ({"4", "7", "7", "0007", "4"}),
                               ({"5", "123", "123", "00123", "5"}), ({"6", "1", "1", "000001", " 6"}),
                               ({"3", "12345", "12345", "12345", "5"}), ({"2", "7", "1234", "0007", "4"})}
                    d.Main.ComboBoxNumberFieldDigits.Text = c(0)
                    d.Enter(c(1), c(2))
                    Assert.Equal(c(3), d.Printed(d.Main.ButtonPrintNext).Single().Single().Keys.Single())
                    Assert.Equal(c(4), d.Main.ComboBoxNumberFieldDigits.Text)
                Next
                d.Main.CheckBoxLeadingZeros.Checked = False
                d.Enter("7", "7")
                d.Prints(d.Main.ButtonPrintNext, "8/8", "7")
            End Sub)
    End Sub

End Class
