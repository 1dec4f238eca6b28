''' <summary>Jobs 7 and 10: numbers on plain paper.</summary>
Public Class PrintTests

    <Fact>
    Public Sub PrintNextPrintsTheNumberAndSteps()
        Driver.Run(
            Sub(d)
                d.Main.MaskedTextBoxInchesFromTop.Text = "01.00"
                d.Main.RadioButtonCenterOdd.Checked = True
                Dim jobs = Driver.Printed(Sub() d.Click(d.Main.ButtonPrintNext))
                Assert.Equal("2", d.Main.MaskedTextBoxBeginningPageNumber.Text)
                Assert.Single(jobs)
                Assert.Single(jobs(0))
                Assert.Contains("Demo 1", jobs(0)(0))
                Assert.Equal("2", d.Main.MaskedTextBoxBeginningPageNumber.Text)
                Assert.Equal("2", d.Main.MaskedTextBoxEndingPageNumber.Text)
            End Sub)
    End Sub

End Class
