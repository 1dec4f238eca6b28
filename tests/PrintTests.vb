''' <summary>Jobs 7 and 10: numbers on plain paper.</summary>
Public Class PrintTests

    <Fact>
    Public Sub PrintNextPrintsTheNumberAndSteps()
        ' With the boxes as the program starts, one job prints the page "1" and both boxes then
        ' show 2.
        Driver.Run(Sub(d) d.Prints(d.Main.ButtonPrintNext, "2/2", "1"))
    End Sub

    <Fact>
    Public Sub PrintNextStepsTowardTheEndingWithin1To999999()
        Driver.Run(
            Sub(d)
                d.Enter("5", "2")
                ' Counting down from 5 toward 2 prints 5 and leaves the beginning at 4.
                d.Prints(d.Main.ButtonPrintNext, "4/2", "5")
                d.Enter("998", "1000", "5")
                ' 998 plus 5 passes the ending of 1000, so both boxes take 1003.
                d.Prints(d.Main.ButtonPrintNext, "1003/1003", "998")
                d.Enter("999999", "5")
                d.Prints(d.Main.ButtonPrintNext, "999998/5", "999999")
                d.Enter("3", "1", "5")
                ' 3 minus 5 would be -2, so both boxes stop at 1.
                d.Prints(d.Main.ButtonPrintNext, "1/1", "3")
                d.Enter("999990", "999999", "20")
                ' 999990 plus 20 would pass 999999, so both boxes stop there.
                d.Prints(d.Main.ButtonPrintNext, "999999/999999", "999990")
                d.Enter("50", "x")
                ' With an ending that is not a number, 50 prints and both boxes take 51.
                d.Prints(d.Main.ButtonPrintNext, "51/51", "50")
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllPrintsEachNumberUpOrDownToTheEnding()
        Driver.Run(
            Sub(d)
                d.Enter("1", "3")
                d.Prints(d.Main.ButtonPrintAll, "4/4", "1", "2", "3")
                ' After a run, both boxes hold the same number, so the next Print All prints one
                ' page.
                d.Prints(d.Main.ButtonPrintAll, "5/5", "4")
                d.Enter("5", "3")
                d.Prints(d.Main.ButtonPrintAll, "2/2", "5", "4", "3")
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllSinglePagesKeepTheDirectionAndStepsStayWithin1To999999()
        Driver.Run(
            Sub(d)
                d.Enter("4", "3")
                d.Prints(d.Main.ButtonPrintAll, "2/2", "4", "3")
                ' A single page after a downward run keeps stepping down, from 2 to 1.
                d.Prints(d.Main.ButtonPrintAll, "1/1", "2")
                ' From 1 the next single page steps up to 2.
                d.Prints(d.Main.ButtonPrintAll, "2/2", "1")
                d.Enter("1", "5", "2")
                d.Prints(d.Main.ButtonPrintAll, "7/7", "1", "3", "5")
                d.Enter("999999", "999999")
                d.Prints(d.Main.ButtonPrintAll, "999998/999998", "999999")
                d.Enter("999998", "999999", "2")
                d.Prints(d.Main.ButtonPrintAll, "999999/999999", "999998")
                d.Enter("2", "1", "5")
                d.Prints(d.Main.ButtonPrintAll, "1/1", "2")
            End Sub)
    End Sub

End Class
