' Handles the PrintPage events of six PrintDocument objects, which draw page numbers or letters
' onto a grid of labels and, in most handlers, decide through HasMorePages whether another page
' follows. All handlers read and write the same form-level fields: the current and ending number
' or letter, the direction flag IncreaseNumberFlag, the label, row and column counters, and the
' font, brush colour, text size and draw point. After drawing, a handler steps the current value
' by PageNumberIncrement and mirrors the result into the beginning and ending masked text boxes.
' Because these fields persist on the form between calls, the next print job starts from whatever
' value, direction and label position the previous one left behind.
Imports System
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Text
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "Procedures"
    'PrintDocument4
    'Prints page numbers on labels across the columns, increasing or decreasing by the page number increment.
    Private Sub PrintDocument4_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        ' A new brush is built from Drawbrushcolor on each page and disposed at the end of the
        ' handler, so a colour change made between pages is picked up.
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        ' The height is taken from the printer Graphics, so it is in the same units as the page
        ' drawing; it is used to centre the text vertically within its label.
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        ' The printer's hard margins are subtracted from every X and Y position below, so label
        ' positions are laid out from the paper edge rather than from the corner of the printable
        ' area.
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' There are three cases. Equal beginning and ending values print one label and then step
        ' the value for the next job. A smaller beginning counts upward across the page. A larger
        ' beginning counts downward.
        If BeginningPageNumber = EndingPageNumber Then
            Call SetOutputString()
            ' The measured width is used only to centre the text across the label's width.
            TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
            TextWidth = TextSize.Width
            ' X is the left edge of the label plus half its spare width. Example: column 2,
            ' spacing 10, label width 200, text width 40 and left margin 15 give 2*10 + 1*200 +
            ' (200-40)/2 - 15 = 285.
            Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
            ' Y centres the font height in the label's row, after a fixed 50 that is added to
            ' every row. Example: row 3, label height 100, font height 20 and top margin 12 give
            ' 50 + 200 + 50 - 10 - 12 = 278.
            Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
            e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
            ' After one value is printed, the beginning takes a single step in the direction of
            ' IncreaseNumberFlag and bounces off 1 and 999999 instead of leaving that range.
            ' Example: with the flag False, beginning 3 and increment 5, 3 - 5 falls below 1, so
            ' the beginning becomes 1 and the flag turns True for the next print.
            Select Case IncreaseNumberFlag
                Case Is = False
                    If (BeginningPageNumber - PageNumberIncrement) < 1 Then
                        BeginningPageNumber = 1
                        IncreaseNumberFlag = True
                    Else
                        BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
                    End If
                Case Is = True
                    If (BeginningPageNumber + PageNumberIncrement) > 999999 Then
                        BeginningPageNumber = 999999
                        IncreaseNumberFlag = False
                    Else
                        BeginningPageNumber = BeginningPageNumber + PageNumberIncrement
                    End If
            End Select
            ' Only the label count advances on this path. Row and column are left unchanged, so
            ' the next single print is drawn at the same position.
            LabelNumber = LabelNumber + 1
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
            End If
            ' Str puts a leading space before a non-negative number, and Trim removes it before
            ' the text goes into the boxes.
            TempString = Str(BeginningPageNumber)
            BeginningPageNumberAsString = Trim(TempString)
            MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
            ' Both boxes receive the new value, so beginning and ending stay equal on screen.
            MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            ' This path draws one label per call and asks for no further page.
            e.HasMorePages = False
        ElseIf BeginningPageNumber < EndingPageNumber Then
            ' The flag is set before the loop. After an upward run, a later single print therefore
            ' keeps counting up, unless one more step would pass 999999.
            If (BeginningPageNumber + PageNumberIncrement) > 999999 Then
                IncreaseNumberFlag = False
            Else
                IncreaseNumberFlag = True
            End If
            ' Labels are filled until the page is full or the beginning passes the ending.
            ' Example: 4 labels per page, starting on label 1, counting 1 to 10 by 1, prints 1 to
            ' 4. LabelNumber then reaches 5 and the beginning is 5, so another page is requested.
            Do While (LabelNumber <= LabelsPerPage And BeginningPageNumber <= EndingPageNumber)
                Call SetOutputString()
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
                TextWidth = TextSize.Width
                Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
                Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
                e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
                ' BeginningPageNumber itself is the running counter, so the box always shows the
                ' next value to be printed.
                BeginningPageNumber = BeginningPageNumber + PageNumberIncrement
                TempString = Str(BeginningPageNumber)
                BeginningPageNumberAsString = Trim(TempString)
                MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                LabelNumber = LabelNumber + 1
                ' This is the across-the-columns order: the column advances first and wraps to the
                ' next row after LabelColumns.
                LabelColumnNumber = LabelColumnNumber + 1
                If LabelColumnNumber > LabelColumns Then
                    LabelColumnNumber = 1
                    LabelRowNumber = LabelRowNumber + 1
                End If
            Loop
            ' The run is finished once the beginning passes the ending. With increment 2 from 1 to
            ' 10, the labels read 1, 3, 5, 7, 9 and the beginning ends at 11.
            If BeginningPageNumber > EndingPageNumber Then
                ' A final step above 999999 is clamped to the cap and the direction is flipped, so
                ' the boxes do not show a value beyond the cap here.
                If BeginningPageNumber > 999999 Then
                    BeginningPageNumber = 999999
                    TempString = Str(BeginningPageNumber)
                    BeginningPageNumberAsString = Trim(TempString)
                    MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                    MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
                    IncreaseNumberFlag = False
                End If
                e.HasMorePages = False
                ' The ending box is also set to the next value, so beginning and ending match
                ' after a finished run.
                MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            Else
                ' The page is full but values remain, so the print loop raises PrintPage again and
                ' drawing resumes at the next value.
                e.HasMorePages = True
            End If
            ' A full page restarts the grid at label 1, row 1, column 1. A partly filled page
            ' keeps its counters, and the next job continues from that position.
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
                LabelRowNumber = 1
                LabelColumnNumber = 1
            End If
        ElseIf BeginningPageNumber > EndingPageNumber Then
            ' This mirrors the upward loop, counting down while the beginning is still at or above
            ' the ending.
            Do While (LabelNumber <= LabelsPerPage And BeginningPageNumber >= EndingPageNumber)
                Call SetOutputString()
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
                TextWidth = TextSize.Width
                Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
                Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
                e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
                BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
                TempString = Str(BeginningPageNumber)
                BeginningPageNumberAsString = Trim(TempString)
                MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                LabelNumber = LabelNumber + 1
                LabelColumnNumber = LabelColumnNumber + 1
                If LabelColumnNumber > LabelColumns Then
                    LabelColumnNumber = 1
                    LabelRowNumber = LabelRowNumber + 1
                End If
            Loop
            ' Dropping below the ending finishes the run. A beginning that fell below 1 is raised
            ' to 1, and the flag is set so the next single print counts up.
            If BeginningPageNumber < EndingPageNumber Then
                If BeginningPageNumber < 1 Then
                    BeginningPageNumber = 1
                    TempString = Str(BeginningPageNumber)
                    BeginningPageNumberAsString = Trim(TempString)
                    MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                    MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
                    IncreaseNumberFlag = True
                End If
                e.HasMorePages = False
                MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            Else
                e.HasMorePages = True
            End If
            ' The same full-page reset is applied after a downward run.
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
                LabelRowNumber = 1
                LabelColumnNumber = 1
            End If

        End If
        Drawbrush.Dispose()
    End Sub
    'PrintDocument10
    'Prints page numbers on labels down the rows, increasing or decreasing by the page number increment.
    Private Sub PrintDocument10_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument10.PrintPage
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' The three cases, the step rules and the position arithmetic are the same as in the
        ' across-the-columns handler. Only the order in which labels are filled differs.
        If BeginningPageNumber = EndingPageNumber Then
            Call SetOutputString()
            TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
            TextWidth = TextSize.Width
            Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
            Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
            e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
            Select Case IncreaseNumberFlag
                Case Is = False
                    If (BeginningPageNumber - PageNumberIncrement) < 1 Then
                        BeginningPageNumber = 1
                        IncreaseNumberFlag = True
                    Else
                        BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
                    End If
                Case Is = True
                    If (BeginningPageNumber + PageNumberIncrement) > 999999 Then
                        BeginningPageNumber = 999999
                        IncreaseNumberFlag = False
                    Else
                        BeginningPageNumber = BeginningPageNumber + PageNumberIncrement
                    End If
            End Select
            LabelNumber = LabelNumber + 1
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
            End If
            TempString = Str(BeginningPageNumber)
            BeginningPageNumberAsString = Trim(TempString)
            MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
            MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            e.HasMorePages = False
        ElseIf BeginningPageNumber < EndingPageNumber Then
            ' As in the other grid handler, the direction flag is prepared from whether one more
            ' upward step would pass 999999.
            If (BeginningPageNumber + PageNumberIncrement) > 999999 Then
                IncreaseNumberFlag = False
            Else
                IncreaseNumberFlag = True
            End If
            ' Labels are filled down each column. Example: with 3 rows and 6 labels per page,
            ' starting at row 1 of column 1, the labels go to rows 1, 2, 3 of column 1 and then
            ' rows 1, 2, 3 of column 2.
            Do While (LabelNumber <= LabelsPerPage And BeginningPageNumber <= EndingPageNumber)
                Call SetOutputString()
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
                TextWidth = TextSize.Width
                Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
                Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
                e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
                BeginningPageNumber = BeginningPageNumber + PageNumberIncrement
                TempString = Str(BeginningPageNumber)
                BeginningPageNumberAsString = Trim(TempString)
                MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                LabelNumber = LabelNumber + 1
                ' The row advances first and wraps to the top of the next column after LabelRows.
                LabelRowNumber = LabelRowNumber + 1
                If LabelRowNumber > LabelRows Then
                    LabelRowNumber = 1
                    LabelColumnNumber = LabelColumnNumber + 1
                End If
            Loop
            ' The end-of-run test and the 999999 clamp are the same as in the across-the-columns
            ' handler.
            If BeginningPageNumber > EndingPageNumber Then
                If BeginningPageNumber > 999999 Then
                    BeginningPageNumber = 999999
                    TempString = Str(BeginningPageNumber)
                    BeginningPageNumberAsString = Trim(TempString)
                    MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                    MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
                    IncreaseNumberFlag = False
                End If
                e.HasMorePages = False
                MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            Else
                e.HasMorePages = True
            End If
            ' Counters reset only when the page is full, so a short run leaves the next job
            ' starting mid-grid.
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
                LabelRowNumber = 1
                LabelColumnNumber = 1
            End If
        ElseIf BeginningPageNumber > EndingPageNumber Then
            ' The downward run uses the same down-the-rows order, stopping once the beginning
            ' falls below the ending or the page fills.
            Do While (LabelNumber <= LabelsPerPage And BeginningPageNumber >= EndingPageNumber)
                Call SetOutputString()
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
                TextWidth = TextSize.Width
                Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
                Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
                e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
                BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
                TempString = Str(BeginningPageNumber)
                BeginningPageNumberAsString = Trim(TempString)
                MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                LabelNumber = LabelNumber + 1
                LabelRowNumber = LabelRowNumber + 1
                If LabelRowNumber > LabelRows Then
                    LabelRowNumber = 1
                    LabelColumnNumber = LabelColumnNumber + 1
                End If
            Loop
            ' A beginning below 1 after the last step is raised to 1 and the direction flag is set
            ' to count up.
            If BeginningPageNumber < EndingPageNumber Then
                If BeginningPageNumber < 1 Then
                    BeginningPageNumber = 1
                    TempString = Str(BeginningPageNumber)
                    BeginningPageNumberAsString = Trim(TempString)
                    MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
                    MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
                    IncreaseNumberFlag = True
                End If
                e.HasMorePages = False
                MaskedTextBoxEndingPageNumber.Text = BeginningPageNumberAsString
            Else
                e.HasMorePages = True
            End If
            If LabelNumber > LabelsPerPage Then
                LabelNumber = 1
                LabelRowNumber = 1
                LabelColumnNumber = 1
            End If

        End If
        Drawbrush.Dispose()
    End Sub

    'PrintDocument5
    'Prints one page number, then decreases it by the page number increment.
    Private Sub PrintDocument5_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument5.PrintPage
        'PrintPageEventArgs includes graphics and margins
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' Unlike the grid handlers, this handler prints one value per page, and
        ' SetLocationNumbersXY sets Drawpoint instead of the inline formula.
        Call SetOutputString()
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width
        Call SetLocationNumbersXY()
        e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
        ' Each page steps the value down once.
        BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
        'This is in case user changes it to less than 1 on the screen and clicks print
        TempString = Str(BeginningPageNumber)
        BeginningPageNumberAsString = Trim(TempString)
        MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
        ' Once the beginning drops below the ending, the job stops. Example: beginning 5, ending
        ' 2, increment 2 prints 5 and then 3. The beginning is then 1, below 2, so HasMorePages
        ' turns False and both boxes show 1.
        If EndingPageNumber > BeginningPageNumber Then
            ' When the step went below 1, only the box text is set to 1 and the flag is set to
            ' count up. BeginningPageNumber itself keeps the stepped value.
            If BeginningPageNumber < 1 Then
                MaskedTextBoxBeginningPageNumber.Text = "1"
                IncreaseNumberFlag = True
            End If
            ' The ending box copies the beginning box, so both show the same value after the run.
            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If
        Drawbrush.Dispose()
    End Sub

    'PrintDocument6
    'Prints one letter, then increases or decreases it by the page number increment.
    Private Sub PrintDocument6_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument6.PrintPage
        'PrintPageEventArgs includes graphics and margins
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        ' No string is built here. Whatever OutputString already holds is measured and drawn at
        ' the grid position given by the current row and column.
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        Drawpoint.X = CSng(LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + ((LabelWidthInPixels - TextWidth) / 2) - LeftMargin)
        Drawpoint.Y = CSng((50 + ((LabelRowNumber - 1) * LabelHeightInPixels)) + (LabelHeightInPixels / 2) - (FontHeightPrinter / 2) - TopMargin)
        e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
        ' At A, Z, a or z (codes 65, 90, 97 and 122), the direction is forced toward the inside of
        ' the alphabet before stepping. Any other letter steps according to the current flag.
        Select Case BeginningPageLetterAsInteger
            Case Is = 65
                IncreaseNumberFlag = True
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
            Case Is = 90
                IncreaseNumberFlag = False
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
            Case Is = 97
                IncreaseNumberFlag = True
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
            Case Is = 122
                IncreaseNumberFlag = False
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
            Case Else
                ' In this branch the box is not written yet. It is written below when the ending
                ' letter falls in one of the two ranges.
                If IncreaseNumberFlag = True Then
                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                Else
                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                End If
        End Select
        ' The ending letter decides which alphabet bounds the beginning: an uppercase ending
        ' clamps to A–Z and a lowercase ending to a–z. Example: beginning Y, flag True, increment
        ' 3 gives 92, which is above 90, so the beginning becomes Z and the flag turns False.
        Select Case EndingPageLetterAsInteger
            Case 65 To 90
                If BeginningPageLetterAsInteger > 90 Then
                    BeginningPageLetterAsInteger = 90
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    IncreaseNumberFlag = False
                ElseIf BeginningPageLetterAsInteger < 65 Then
                    BeginningPageLetterAsInteger = 65
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    IncreaseNumberFlag = True
                Else
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    ' Within range, the ending box follows the beginning only when the beginning
                    ' has moved past it in the current direction, for example counting up to D
                    ' while the ending is C.
                    Select Case IncreaseNumberFlag
                        Case Is = False
                            If BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
                                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                            End If
                        Case Is = True
                            If BeginningPageLetterAsInteger > EndingPageLetterAsInteger Then
                                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                            End If
                    End Select
                End If
            Case 97 To 122
                If BeginningPageLetterAsInteger > 122 Then
                    BeginningPageLetterAsInteger = 122
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    ' In the lowercase range, a clamp also rewrites the ending box from
                    ' EndingPageLetterAsInteger. The uppercase clamps leave that box as it was.
                    MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                    IncreaseNumberFlag = False
                ElseIf BeginningPageLetterAsInteger < 97 Then
                    BeginningPageLetterAsInteger = 97
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                    IncreaseNumberFlag = True
                Else
                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                    Select Case IncreaseNumberFlag
                        Case Is = False
                            If BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
                                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                            End If
                        Case Is = True
                            If BeginningPageLetterAsInteger > EndingPageLetterAsInteger Then
                                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                            End If
                    End Select
                End If
        End Select
        ' HasMorePages is not set, so it keeps its default of False and the job prints this one
        ' page. Only the label count advances.
        LabelNumber = LabelNumber + 1
        If LabelNumber > LabelsPerPage Then
            LabelNumber = 1
        End If
        Drawbrush.Dispose()
    End Sub

    'PrintDocument7
    'Prints letters, increasing by the page number increment until the ending letter is passed.
    Private Sub PrintDocument7_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument7.PrintPage
        'PrintPageEventArgs includes graphics and margins
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' Letter runs use their own helpers, SetOutputStringLetters and SetLocationLettersXY, to
        ' build the text and place Drawpoint.
        Call SetOutputStringLetters()
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width
        Call SetLocationLettersXY()
        e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
        ' One letter is printed per page, counting up. Example: C to G by 2 prints C, E and G.
        ' After G the value is 73, which is past G, so the job ends with both boxes showing I.
        BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
        ' When the step passes the ending letter, a value beyond Z or z is shown as Z or z. The
        ' ending box is then set to match the beginning box.
        If BeginningPageLetterAsInteger > EndingPageLetterAsInteger Then
            e.HasMorePages = False
            Select Case EndingPageLetterAsInteger
                Case 65 To 90
                    If BeginningPageLetterAsInteger > 90 Then
                        MaskedTextBoxBeginningPageNumber.Text = "Z"
                    End If
                Case 97 To 122
                    If BeginningPageLetterAsInteger > 122 Then
                        MaskedTextBoxBeginningPageNumber.Text = "z"
                    End If
            End Select
            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
        Else
            e.HasMorePages = True
        End If
        Drawbrush.Dispose()
    End Sub

    'PrintDocument8
    'Prints letters, decreasing by the page number increment until the ending letter is passed.
    Private Sub PrintDocument8_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument8.PrintPage
        'PrintPageEventArgs includes graphics and margins
        Dim Drawbrush As SolidBrush = New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        Call SetOutputStringLetters()
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width
        Call SetLocationLettersXY()
        e.Graphics.DrawString(OutputString, Drawfont, Drawbrush, Drawpoint)
        ' This mirrors the upward letter run: one letter per page, counting down while the
        ' beginning stays at or above the ending.
        BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
        'This is in case user changes it to less than the first letter on the screen and clicks print
        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
        ' Falling below the ending stops the job. A value under A or a is shown as A or a, and the
        ' ending box is then copied from the beginning box.
        If BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
            e.HasMorePages = False
            Select Case EndingPageLetterAsInteger
                Case 65 To 90
                    If BeginningPageLetterAsInteger < 65 Then
                        MaskedTextBoxBeginningPageNumber.Text = "A"
                    End If
                Case 97 To 122
                    If BeginningPageLetterAsInteger < 97 Then
                        MaskedTextBoxBeginningPageNumber.Text = "a"
                    End If
            End Select
            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
        Else
            ' The beginning is still at or above the ending, so another page is requested and the
            ' next letter is drawn on it.
            e.HasMorePages = True
        End If
        Drawbrush.Dispose()
    End Sub
#End Region
End Class
