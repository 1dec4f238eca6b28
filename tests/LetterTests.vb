''' <summary>Jobs 8 and 11: letters on plain paper.</summary>
Public Class LetterTests

    <Fact>
    Public Sub PrintNextPrintsTheLetterAndTheEndingTakesItsCase()
        Driver.Run(
            Sub(d)
                ' The beginning is lower case and the ending upper case. After c prints, the
                ' ending shows as f.
                d.Enter("c", "F")
                d.Prints(d.Main.ButtonPrintNext, "d/f", "c")
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintNextTurnsAtTheEndsOfTheAlphabet()
        Driver.Run(
            Sub(d)
                d.Enter("z", "a")
                d.Prints(d.Main.ButtonPrintNext, "y/a", "z")
                d.Enter("a", "z")
                d.Prints(d.Main.ButtonPrintNext, "b/z", "a")
                ' A step that would pass the ending leaves both boxes on the ending letter: Z
                ' here, and A in the next case.
                d.Enter("Y", "Z", "3")
                d.Prints(d.Main.ButtonPrintNext, "Z/Z", "Y")
                d.Enter("C", "A", "5")
                d.Prints(d.Main.ButtonPrintNext, "A/A", "C")
                d.Enter("y", "z", "5")
                d.Prints(d.Main.ButtonPrintNext, "z/z", "y")
                ' An ending that is not a letter is replaced by the next letter, n.
                d.Enter("m", "#")
                d.Prints(d.Main.ButtonPrintNext, "n/n", "m")
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllPrintsEachLetterUpOrDownToTheEnding()
        Driver.Run(
            Sub(d)
                d.Enter("a", "C")
                d.Prints(d.Main.ButtonPrintAll, "d/d", "a", "b", "c")
                d.Enter("E", "C")
                ' A downward run counts back: E, D and C leave B/B, so the next click prints B
                ' alone and moves on to A/A.
                d.Prints(d.Main.ButtonPrintAll, "B/B", "E", "D", "C")
                d.Prints(d.Main.ButtonPrintAll, "A/A", "B")
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintAllStopsAndTurnsAtTheEndsOfTheAlphabet()
        Driver.Run(
            Sub(d)
                ' A one-letter run at Z steps down to Y, and one at a steps up to b. From x to z
                ' by 2 prints x and z.
                d.Enter("Z", "Z")
                d.Prints(d.Main.ButtonPrintAll, "Y/Y", "Z")
                d.Enter("a", "a")
                d.Prints(d.Main.ButtonPrintAll, "b/b", "a")
                d.Enter("x", "z", "2")
                d.Prints(d.Main.ButtonPrintAll, "z/z", "x", "z")
                d.Enter("C", "a", "5")
                d.Prints(d.Main.ButtonPrintAll, "A/A", "C")
            End Sub)
    End Sub

End Class
