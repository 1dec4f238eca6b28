' Handles the main form's font and paper-size choices and its exit commands. Picking a font, or
' toggling the 14-inch paper button, sets PaperLength to 1399 or 1099 hundredths of an inch. It
' then shows the largest allowed top offset in inches, computed from that length and the font's
' line height. Both handlers write the shared fields PaperLength, TempNumber, TempString and
' TempString2.
Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub FormMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        LabelCopyright.Text = "Copyright " & Chr(169) & " 2009 John Q. Sample "
        ' vbCr splits each group-box caption onto two lines.
        GroupBoxHPOdd.Text = "Horizontal Position On" & vbCr & "Odd-Numbered Pages"
        GroupBoxHPEven.Text = "Horizontal Position On" & vbCr & "Even-Numbered Pages"
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub
    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        Application.Exit()
    End Sub
    Private Sub ButtonSelectFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectFont.Click

        Dim ResultOfCommonDialog As Integer
        ResultOfCommonDialog = FontDialog1.ShowDialog

        ' Cancelling the dialog leaves the font, the color and the limits unchanged.
        If ResultOfCommonDialog = System.Windows.Forms.DialogResult.OK Then

            If RadioButtonPaperSize2.Checked Then
                ' 14" Paper
                PaperLength = 1399
            Else
                ' 11" Paper
                PaperLength = 1099
            End If

            Drawfont = FontDialog1.Font
            Drawbrushcolor = FontDialog1.Color

            ' The offset is the paper length less a 20-unit margin and one line of text. With
            ' 11-inch paper and a font height of 15, (1099 - 20 - 15) / 100 gives 10.64.
            TempNumber = (PaperLength - 20.0 - FontDialog1.Font.GetHeight) / 100.0
            ' Str puts a leading space before non-negative numbers, and Trim removes it.
            TempString = Str(TempNumber)
            TempString2 = Trim(TempString)
            MaskedTextBoxInchesFromTop.Text = TempString2
            LabelInchesFromTop.Text = "Inches From Top (Min=0.2 Max=" & MaskedTextBoxInchesFromTop.Text & ")"
        End If

    End Sub

    Private Sub RadioButtonPaperSize2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPaperSize2.CheckedChanged

        If RadioButtonPaperSize2.Checked Then
            ' 14" Paper
            PaperLength = 1399
        Else
            ' 11" Paper
            PaperLength = 1099
        End If

        ' This uses the dialog's current font even if the user has never confirmed one.
        TempNumber = (PaperLength - 20.0 - FontDialog1.Font.GetHeight) / 100.0
        TempString = Str(TempNumber)
        TempString2 = Trim(TempString)
        MaskedTextBoxInchesFromTop.Text = TempString2
        LabelInchesFromTop.Text = "Inches From Top (Min=0.2 Max=" & MaskedTextBoxInchesFromTop.Text & ")"

    End Sub

End Class
