' Works out where on the page a stamp is drawn and opens the help pages. The two SetLocation
' methods pick Drawpoint.X from the odd or even group of position radio buttons, chosen by the
' parity of the starting page value, then derive Drawpoint.Y from the inches-from-top box and
' clamp it to the chosen paper length. Both write the shared fields Drawpoint and PaperLength and
' read LeftMargin, TextWidth, TopMargin and FontHeightPrinter, so those must hold current values
' before either method runs. The help handlers open HTML files found through the process working
' directory.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' sets X and Y coordinates for paper feed for number printing
    ''' </summary>
    Private Sub SetLocationNumbersXY()
        'x-axis
        BeginningPageNumberAsOdd = BeginningPageNumber And 1
        If BeginningPageNumberAsOdd Then 'if odd page
            If RadioButtonLeftEdgeOdd.Checked = True Then
                ' Positions assume a page 850 units wide, 100 per inch. The centered choices
                ' subtract half of TextWidth and the right-hand ones all of it, so the text ends
                ' at the mark. With LeftMargin 25 and TextWidth 100, Center gives 425 - 25 - 50 =
                ' 350. If no button in the group is checked, Drawpoint.X keeps its previous value.
                Drawpoint.X = 0.0
            ElseIf RadioButtonLeftMarginOdd.Checked = True Then
                Drawpoint.X = 100 - LeftMargin
            ElseIf RadioButtonMidLeftOdd.Checked = True Then
                Drawpoint.X = 212.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonCenterOdd.Checked = True Then
                Drawpoint.X = 425.0 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonMidRightOdd.Checked = True Then
                Drawpoint.X = 637.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonRightMarginOdd.Checked = True Then
                Drawpoint.X = 750.0 - LeftMargin - TextWidth
            ElseIf RadioButtonRightEdgeOdd.Checked = True Then
                ' The right edge takes off the margin twice, once per side. With LeftMargin 25 and
                ' TextWidth 100 it gives 850 - 50 - 100 = 700.
                Drawpoint.X = 850.0 - (2 * LeftMargin) - TextWidth
            End If
        Else
            If RadioButtonLeftEdgeEven.Checked = True Then
                Drawpoint.X = 0.0
            ElseIf RadioButtonLeftMarginEven.Checked = True Then
                Drawpoint.X = 100.0 - LeftMargin
            ElseIf RadioButtonMidLeftEven.Checked = True Then
                Drawpoint.X = 212.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonCenterEven.Checked = True Then
                Drawpoint.X = 425.0 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonMidRightEven.Checked = True Then
                Drawpoint.X = 637.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonRightMarginEven.Checked = True Then
                Drawpoint.X = 750.0 - LeftMargin - TextWidth
            ElseIf RadioButtonRightEdgeEven.Checked = True Then
                Drawpoint.X = 850.0 - (2 * LeftMargin) - TextWidth
            End If
        End If
        'y-axis
        If RadioButtonPaperSize1.Checked = True Then
            PaperLength = 1100.0 'Set for 8.5 x 11
        Else
            PaperLength = 1400.0 'Set for 8.5 x 14 (legal)
        End If
        ' Inches become hundredths, then 20 is subtracted. For example, 3.5 inches gives 350 - 20
        ' = 330.
        Drawpoint.Y = (100.0 * CSng(MaskedTextBoxInchesFromTop.Text)) - 20.0
        ' A position above the top margin, or under 20, snaps to the top. The else branch caps Y
        ' so a line of FontHeightPrinter still fits inside the page minus twice TopMargin.
        If Drawpoint.Y < TopMargin Or Drawpoint.Y < 20.0 Then
            Drawpoint.Y = 0.0
        ElseIf Drawpoint.Y > PaperLength - 1 - (2.0 * TopMargin) - FontHeightPrinter Then
            ' For example, on letter paper with TopMargin 0 and FontHeightPrinter 20 the cap is
            ' 1100 - 1 - 0 - 20 = 1079. An entry of 11 inches gives 1080, which is lowered to
            ' 1079.
            Drawpoint.Y = PaperLength - 1 - (2.0 * TopMargin) - FontHeightPrinter
        End If
    End Sub

    ''' <summary>
    ''' sets X and Y coordinates for paper feed for letter printing
    ''' </summary>
    Private Sub SetLocationLettersXY()
        ' This is the same parity test as for numbers, applied to the letter's integer value. An
        ' odd value selects the odd-page button group.
        BeginningPageLetterAsIntegerAsOdd = BeginningPageLetterAsInteger And 1
        If BeginningPageLetterAsIntegerAsOdd = True Then
            If RadioButtonLeftEdgeOdd.Checked = True Then
                Drawpoint.X = 0.0
            ElseIf RadioButtonLeftMarginOdd.Checked = True Then
                Drawpoint.X = 100.0 - LeftMargin
            ElseIf RadioButtonMidLeftOdd.Checked = True Then
                Drawpoint.X = 212.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonCenterOdd.Checked = True Then
                Drawpoint.X = 425.0 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonMidRightOdd.Checked = True Then
                Drawpoint.X = 637.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonRightMarginOdd.Checked = True Then
                Drawpoint.X = 750.0 - LeftMargin - TextWidth
            ElseIf RadioButtonRightEdgeOdd.Checked = True Then
                Drawpoint.X = 850 - (2 * LeftMargin) - TextWidth
            End If
        Else
            If RadioButtonLeftEdgeEven.Checked = True Then
                Drawpoint.X = 0.0
            ElseIf RadioButtonLeftMarginEven.Checked = True Then
                Drawpoint.X = 100.0 - LeftMargin
            ElseIf RadioButtonMidLeftEven.Checked = True Then
                Drawpoint.X = 212.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonCenterEven.Checked = True Then
                Drawpoint.X = 425.0 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonMidRightEven.Checked = True Then
                Drawpoint.X = 637.5 - LeftMargin - (TextWidth / 2.0)
            ElseIf RadioButtonRightMarginEven.Checked = True Then
                Drawpoint.X = 750.0 - LeftMargin - TextWidth
            ElseIf RadioButtonRightEdgeEven.Checked = True Then
                Drawpoint.X = 850 - (2 * LeftMargin) - TextWidth
            End If
        End If
        'y-axis
        If RadioButtonPaperSize1.Checked = True Then
            PaperLength = 1100.0 'Set for 8.5 x 11
        Else
            PaperLength = 1400.0 'Set for 8.5 x 14 (legal)
        End If
        ' This is the same Y rule as for number printing, so the two stay in step only if both are
        ' edited together.
        Drawpoint.Y = (100.0 * CSng(MaskedTextBoxInchesFromTop.Text)) - 20.0
        If Drawpoint.Y < TopMargin Or Drawpoint.Y < 20.0 Then
            Drawpoint.Y = 0.0
        ElseIf Drawpoint.Y > PaperLength - 1 - (2.0 * TopMargin) - FontHeightPrinter Then
            Drawpoint.Y = PaperLength - 1 - (2.0 * TopMargin) - FontHeightPrinter
        End If
    End Sub

    ''' <summary>
    ''' The path is built from Environment.CurrentDirectory, not from where the executable lives.
    ''' The help file is found only if the working directory holds it.
    ''' </summary>
    Private Sub FormMain_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, Environment.CurrentDirectory & "\ezBatesHelp.htm")
    End Sub

    Private Sub AboutEzBAtesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutEzBAtesToolStripMenuItem.Click
        ' The About page is loaded from the same working-directory location as the main help file.
        Help.ShowHelp(Me, Environment.CurrentDirectory & "\About.htm")
    End Sub

    Private Sub EzBatesHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EzBatesHelpToolStripMenuItem.Click
        Help.ShowHelp(Me, Environment.CurrentDirectory & "\ezBatesHelp.htm")
    End Sub

    Private Sub RadioButtonLabels1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLabels1.CheckedChanged
    End Sub

#End Region

End Class
