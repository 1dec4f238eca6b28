''' <summary>
''' The error paths: each entry that does not convert, and a step below 1 for Print All, stops the
''' job with its message.
''' </summary>
Public Class ErrorTests

    <Fact>
    Public Sub EachUnreadableEntryShowsItsMessageAndPrintsNothing()
        Driver.Run(
            Sub(d)
                Dim m = d.Main
                ' Each row holds the beginning, ending and increment entries, the Inches From Top
                ' text, the button to click and the field the message must name. For example, 1 to
                ' 3 with step 0 under Print All names the increment, and a letter beginning with
                ' the number 5 as ending names the ending letter.
                For Each c In {({"", "1", "1", "01.00", "Next", "Beginning Page Number/Letter"}),
                               ({"", "1", "1", "01.00", "All", "Beginning Page Number/Letter"}),
                               ({"1", "1", "", "01.00", "Next", "Page Number Increment"}),
                               ({"a", "b", "", "01.00", "All", "Page Number Increment"}),
                               ({"1", "3", "0", "01.00", "All", "Page Number Increment"}),
                               ({"1", "x", "1", "01.00", "All", "Ending Page Number"}),
                               ({"a", "5", "1", "01.00", "All", "Ending Page Letter"}),
                               ({"1", "1", "1", "", "Next", "Inches From Top"}),
                               ({"a", "a", "1", "", "Next", "Inches From Top"}),
                               ({"1", "3", "1", "", "All", "Inches From Top"}),
                               ({"a", "c", "1", "", "All", "Inches From Top"})}
                    d.Enter(c(0), c(1), c(2))
                    m.MaskedTextBoxInchesFromTop.Text = c(3)
                    ' Cleared for each row so that the single-message check below sees only the
                    ' box from this click.
                    d.Messages.Clear()
                    ' No page texts are passed, so Prints demands that no job appeared and that
                    ' the boxes still read as entered.
                    d.Prints(If(c(4) = "Next", m.ButtonPrintNext, m.ButtonPrintAll), c(0) & "/" & c(1))
                    Assert.Equal({"ERROR - Invalid Data - " & c(5)}, d.Messages)
                Next
            End Sub)
    End Sub

End Class
