''' <summary>
''' Jobs 9, 12 and 13: label sheets. A label's centre on the page is worked out from the sheet's
''' layout: small labels are 175 wide and 50 high with 25 between columns, large ones 265 by 100
''' with 10 between, and rows start 50 down (hundredths of an inch, which Mono's PDF gives as
''' points).
''' </summary>
Public Class LabelTests

    Private Shared Function Centre(small As Boolean, row As Integer, column As Integer) As PointF
        ' For small labels each column adds a 25 gap plus the widths of the labels before it. For
        ' row 2, column 2 this gives X = 50 + 175 + 87.5 = 312.5 and Y = 50 + 50 + 25 = 125.
        If small Then Return New PointF(column * 25 + (column - 1) * 175 + 87.5F, 50 + (row - 1) * 50 + 25)
        ' For large labels, row 1, column 2 gives X = 20 + 265 + 132.5 = 417.5 and Y = 50 + 0 + 50
        ' = 100.
        Return New PointF(column * 10 + (column - 1) * 265 + 132.5F, 50 + (row - 1) * 100 + 50)
    End Function

    Private Shared Sub AssertAt(expected As PointF, actual As PointF)
        ' The found centre may lie up to 15 across and 10 down from the worked one.
        Assert.InRange(actual.X, expected.X - 15, expected.X + 15)
        Assert.InRange(actual.Y, expected.Y - 10, expected.Y + 10)
    End Sub

    <Fact>
    Public Sub PrintNextPrintsOneLabelWhereTheDialogSays()
        Driver.Run(
            Sub(d)
                d.Main.RadioButtonLabels1.Checked = True
                ' Numbered across, label 6 is asserted at row 2, column 2, which fits four labels
                ' a row. Afterwards the dialog's box holds the next label, 7.
                d.StartLabel = "6"
                Dim page = d.Printed(d.Main.ButtonPrintNext).Single().Single()
                Assert.Equal({"1"}, page.Keys)
                AssertAt(Centre(True, 2, 2), page("1"))
                Assert.Equal("2/2", d.Boxes())
                Assert.Equal("01.00", d.Main.MaskedTextBoxInchesFromTop.Text)
                Assert.Equal("7", ezbse401demo.My.MyProject.Forms.FormSmallLabelsNumberedAcross.MaskedTextBox1.Text)

                d.Main.RadioButtonLabels4.Checked = True
                ' Numbered down, label 12 at row 2, column 2 fits ten labels a column. Only a
                ' prints, so the boxes move to b/c and the dialog to 13.
                d.StartLabel = "12"
                d.Enter("a", "c")
                page = d.Printed(d.Main.ButtonPrintNext).Single().Single()
                Assert.Equal({"a"}, page.Keys)
                AssertAt(Centre(False, 2, 2), page("a"))
                Assert.Equal("b/c", d.Boxes())
                Assert.Equal("13", ezbse401demo.My.MyProject.Forms.FormLargeLabelsNumberedDown.MaskedTextBox1.Text)
                Assert.Equal({"Labels -- 1/2 x 1-3/4, Numbered Across", "Labels -- 1 x 2-5/8, Numbered Down"}, d.LabelDialogs)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllNumbersFillsTheSheetAcrossOrDownFromTheStartLabel()
        Driver.Run(
            Sub(d)
                ' Starting at label 29 of a large across sheet, a second page begins with 3 and 4
                ' on its top row, and the dialog wraps to label 3.
                d.Main.RadioButtonLabels3.Checked = True
                d.StartLabel = "29"
                d.Enter("1", "4")
                Dim pages = d.Printed(d.Main.ButtonPrintAll).Single()
                Assert.Equal(2, pages.Count)
                Assert.Equal({"3", "4"}, pages(1).Keys)
                AssertAt(Centre(False, 1, 1), pages(1)("3"))
                AssertAt(Centre(False, 1, 2), pages(1)("4"))
                Assert.Equal("5/5", d.Boxes())
                Assert.Equal("3", ezbse401demo.My.MyProject.Forms.FormLargeLabelsNumberedAcross.MaskedTextBox1.Text)

                d.Main.RadioButtonLabels2.Checked = True
                ' Counting down from 9 to 7 from label 20, 8 lands at the top of column 2, so a
                ' small down column holds 20 labels. The dialog moves three on to 23.
                d.StartLabel = "20"
                d.Enter("9", "7")
                Dim page = d.Printed(d.Main.ButtonPrintAll).Single().Single()
                Assert.Equal({"8", "7"}, page.Keys)
                AssertAt(Centre(True, 1, 2), page("8"))
                AssertAt(Centre(True, 2, 2), page("7"))
                Assert.Equal("6/6", d.Boxes())
                Assert.Equal("23", ezbse401demo.My.MyProject.Forms.FormSmallLabelsNumberedDown.MaskedTextBox1.Text)
                Assert.Equal("01.00", d.Main.MaskedTextBoxInchesFromTop.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllLettersFillsTheSheetAcrossOrDownFromTheStartLabel()
        Driver.Run(
            Sub(d)
                d.Main.RadioButtonLabels1.Checked = True
                ' With the default start label 1, across numbering puts c at row 1, column 3 and e
                ' at the start of row 2.
                d.Enter("a", "f")
                Dim page = d.Printed(d.Main.ButtonPrintAll).Single().Single()
                Assert.Equal({"a", "b", "c", "e", "f"}, page.Keys.OrderBy(Function(k) k))
                AssertAt(Centre(True, 1, 3), page("c"))
                AssertAt(Centre(True, 2, 1), page("e"))
                Assert.Equal("g/g", d.Boxes())
                Assert.Equal("7", ezbse401demo.My.MyProject.Forms.FormSmallLabelsNumberedAcross.MaskedTextBox1.Text)

                d.Main.RadioButtonLabels4.Checked = True
                ' Down numbering stacks C, B and A in column 1. The boxes end at A/A and the
                ' dialog shows 4.
                d.Enter("C", "A")
                page = d.Printed(d.Main.ButtonPrintAll).Single().Single()
                Assert.Equal({"A", "B", "C"}, page.Keys.OrderBy(Function(k) k))
                AssertAt(Centre(False, 1, 1), page("C"))
                AssertAt(Centre(False, 3, 1), page("A"))
                Assert.Equal("A/A", d.Boxes())
                Assert.Equal("4", ezbse401demo.My.MyProject.Forms.FormLargeLabelsNumberedDown.MaskedTextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelPrintsNothingAndKeepsInchesFromTop()
        Driver.Run(
            Sub(d)
                d.Main.RadioButtonLabels4.Checked = True
                ' Nothing makes Driver.Answer press Cancel on the start-label dialog. Both buttons
                ' then print nothing and leave the boxes and Inches From Top as they were.
                d.StartLabel = Nothing
                d.Prints(d.Main.ButtonPrintNext, "1/1")
                d.Prints(d.Main.ButtonPrintAll, "1/1")
                Assert.Equal(2, d.LabelDialogs.Count)
                Assert.Equal("01.00", d.Main.MaskedTextBoxInchesFromTop.Text)
            End Sub)
    End Sub

End Class
