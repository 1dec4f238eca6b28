' Prints letters onto a sheet of labels and builds the text for each label, sharing state through
' form-level fields. Each PrintPage handler moves the character code in
' BeginningPageLetterAsInteger toward EndingPageLetterAsInteger in steps of PageNumberIncrement.
' Before drawing each label it calls SetOutputStringLetters to build prefix + letter + suffix,
' then centres that text in its label cell. PrintDocument9 fills a sheet down each column and
' PrintDocument11 fills it across each row. The label counters and the beginning/ending text boxes
' are left updated after a job, so the next print carries on from that point. The TextChanged
' handlers show spaces in the prefix and suffix boxes as underscores, and both output builders
' turn underscores back into spaces.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Private Global Variables "

#End Region

#Region " Print Letter Numbers On Labels Tab Code "

    ''' <summary>
    ''' Prints letters on labels in column order: down the rows of one column, then on to the next
    ''' column. It reads and updates the shared letter, direction and label-position fields, so each
    ''' call resumes where the previous page or job stopped.
    ''' </summary>
    Private Sub PrintDocument9_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument9.PrintPage

        'the PrintPageEventArgs object contains the Graphics used to render the page

        Dim DrawbrushLetter As SolidBrush = New SolidBrush(Drawbrushcolor)

        ' Measured with the printer's Graphics, so the height is in the same units as the drawing
        ' coordinates. Half of it is subtracted below to centre the text vertically in a label.
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)

        ' set the left margin to the hard margin for the user selected paper,
        LeftMargin = CInt(e.PageSettings.HardMarginX)

        ' set the top margin to the hard margin for the user selected paper,
        TopMargin = CInt(e.PageSettings.HardMarginY)

        ' When start equals end, one label is printed. The letter then moves one step in the
        ' direction held by IncreaseNumberFlag and turns back at either end of the alphabet, so
        ' repeated single prints walk back and forth through the letters.
        If BeginningPageLetterAsInteger = EndingPageLetterAsInteger Then  'printing only one page

            ' Must run before measuring, because it fills OutputString from the current
            ' BeginningPageLetterAsInteger.
            SetOutputStringLetters()

            ' Measure string using TextRenderer -- results are integer values
            TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

            'and Width
            TextWidth = TextSize.Width

            ' Each column is preceded by one gap, and the text is centred horizontally in its
            ' cell. The hard margin is subtracted because the printer origin sits at the hard
            ' margin. Example: column 2, gap 10, width 200, text width 40, margin 25 gives 20 +
            ' 200 + 80 - 25 = 275.
            Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                       * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

            ' The top has a fixed 50-unit offset, and the text is centred vertically in its row.
            ' Example: row 3, height 100, font height 20, margin 25 gives 50 + 200 + 50 - 10 - 25
            ' = 265.
            Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                  - TopMargin

            e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

            ' IncreaseNumberFlag chooses the direction of the step. The range-printing branches
            ' below set it when a run ends at an end of the alphabet.
            If IncreaseNumberFlag = True Then
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
            Else
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
            End If

            ' The ending letter decides which alphabet bounds the step. A code outside both ranges
            ' matches no case, so the beginning box keeps its earlier text.
            Select Case EndingPageLetterAsInteger

                Case 65 To 90 'Chr A To Chr Z

                    If BeginningPageLetterAsInteger > 90 Then 'Chr Z

                        ' Example: start and end are both Z (90) with increment 1. The step gives
                        ' 91, so the letter moves back to 89 (Y) and the direction turns to
                        ' decreasing.
                        If EndingPageLetterAsInteger = 90 Then

                            BeginningPageLetterAsInteger = 90 - PageNumberIncrement  'Chr Z

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = False

                        Else

                            ' The step jumped past Z from an earlier letter, for example Y (89)
                            ' with increment 2 gives 91. The box shows Z and the direction turns
                            ' to decreasing.
                            MaskedTextBoxBeginningPageNumber.Text = "Z"

                            IncreaseNumberFlag = False

                        End If

                    ElseIf BeginningPageLetterAsInteger < 65 Then 'Chr A

                        ' This mirrors the Z case for the low end. From A (65), a decreasing step
                        ' goes to 65 + increment and the direction turns to increasing.
                        If EndingPageLetterAsInteger = 65 Then

                            BeginningPageLetterAsInteger = 65 + PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = True

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "A"

                            IncreaseNumberFlag = True

                        End If

                    Else

                        ' The stepped code is still inside A..Z, so the box simply shows the new
                        ' letter.
                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                    End If

                ' Lowercase letters follow the same rules, bounded by a (97) and z (122).
                Case 97 To 122  'Chr a To Chr z

                    If BeginningPageLetterAsInteger > 122 Then

                        If EndingPageLetterAsInteger = 122 Then

                            BeginningPageLetterAsInteger = 122 - PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = False

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "z"

                            IncreaseNumberFlag = False

                        End If

                    ElseIf BeginningPageLetterAsInteger < 97 Then 'Chr a

                        If EndingPageLetterAsInteger = 97 Then

                            BeginningPageLetterAsInteger = 97 + PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = True

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "a"

                            IncreaseNumberFlag = True

                        End If

                    Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                    End If

            End Select

            ' Copying the start into the end box keeps both boxes equal, so the next print takes
            ' this single-label path again.
            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

            ' The count wraps to 1 after the last label on a sheet.
            LabelNumber += 1

            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

            End If

            ' A single label never needs a second page.
            e.HasMorePages = False

        ElseIf BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then  ' Begin and End page letters are different - loop until label number > LabelsPerPage
            'print from low to high number
            While LabelNumber <= LabelsPerPage And BeginningPageLetterAsInteger <= EndingPageLetterAsInteger

                ' Each pass draws one label and then advances the letter and the label position.
                ' The loop stops when the sheet is full or the letter has passed the end.
                SetOutputStringLetters()

                ' Measure string using TextRenderer -- results are integer values
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

                'and Width
                TextWidth = TextSize.Width

                Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                           * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

                Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                      - TopMargin

                e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

                ' After the last label the code lies beyond the end letter. With A..Z and
                ' increment 1, drawing Z leaves 91, and the box briefly shows that character until
                ' the clamp below.
                BeginningPageLetterAsInteger += PageNumberIncrement

                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                LabelNumber += 1

                ' Rows fill first. With LabelRows = 10, the label after row 10 goes to row 1 of
                ' the next column.
                LabelRowNumber += 1

                If LabelRowNumber > LabelRows Then

                    LabelRowNumber = 1

                    LabelColumnNumber += 1

                End If

            End While

            ' Letters remain, so PrintPage runs again for a new page. That page continues from the
            ' shared fields, with the position reset to 1 further below because this sheet is
            ' full.
            If BeginningPageLetterAsInteger <= EndingPageLetterAsInteger Then

                e.HasMorePages = True

            Else

                ' The range is finished. If the step ran past Z or z, the box is clamped to that
                ' letter and the direction turns to decreasing, ready for single prints from that
                ' end.
                Select Case EndingPageLetterAsInteger

                    Case 65 To 90 'Chr A To Chr Z

                        If BeginningPageLetterAsInteger > 90 Then

                            MaskedTextBoxBeginningPageNumber.Text = "Z"

                            IncreaseNumberFlag = False

                        End If

                    Case 97 To 122  'Chr a To Chr z

                        If BeginningPageLetterAsInteger > 122 Then

                            MaskedTextBoxBeginningPageNumber.Text = "z"

                            IncreaseNumberFlag = False

                        End If

                    ' No case matches an ending code outside both alphabets, so the box just shows
                    ' the stepped character.
                    Case Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                End Select

                ' Start and end now hold the same text, so a following print takes the
                ' single-label path.
                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

                e.HasMorePages = False

            End If

            ' The position resets only when the sheet is full. Otherwise the row, column and count
            ' carry over, and the next job starts at the next unused label.
            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

                LabelRowNumber = 1

                LabelColumnNumber = 1

            End If

        Else 'print from high to low number

            ' This mirrors the ascending loop, moving the letter down toward the end letter.
            While LabelNumber <= LabelsPerPage And BeginningPageLetterAsInteger >= EndingPageLetterAsInteger

                SetOutputStringLetters()

                ' Measure string using TextRenderer -- results are integer values
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

                'and Width
                TextWidth = TextSize.Width

                Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                           * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

                Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                      - TopMargin

                e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

                ' From Z down to A with increment 1, the loop leaves 64 after drawing A.
                BeginningPageLetterAsInteger -= PageNumberIncrement

                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                LabelNumber += 1

                LabelRowNumber += 1

                If LabelRowNumber > LabelRows Then

                    LabelRowNumber = 1

                    LabelColumnNumber += 1

                End If

            End While

            If BeginningPageLetterAsInteger >= EndingPageLetterAsInteger Then

                e.HasMorePages = True

            Else

                ' Running below A or a clamps the box to that letter and turns the direction to
                ' increasing.
                Select Case EndingPageLetterAsInteger

                    Case 65 To 90 'Chr A To Chr Z

                        If BeginningPageLetterAsInteger < 65 Then

                            MaskedTextBoxBeginningPageNumber.Text = "A"

                            IncreaseNumberFlag = True

                        End If

                    Case 97 To 122  'Chr a To Chr z

                        If BeginningPageLetterAsInteger < 97 Then

                            MaskedTextBoxBeginningPageNumber.Text = "a"

                            IncreaseNumberFlag = True

                        End If

                    Case Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                End Select

                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

                e.HasMorePages = False

            End If

            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

                LabelRowNumber = 1

                LabelColumnNumber = 1

            End If

        End If
        ' The brush is created anew on each call and released here.
        DrawbrushLetter.Dispose()

    End Sub

    ''' <summary>
    ''' Matches PrintDocument9_PrintPage in letter stepping, centring and end handling. The only
    ''' difference is the fill order: labels go across a row, then down to the next row.
    ''' </summary>
    Private Sub PrintDocument11_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument11.PrintPage

        'the PrintPageEventArgs object contains the Graphics used to render the page

        Dim DrawbrushLetter As SolidBrush = New SolidBrush(Drawbrushcolor)

        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)

        ' set the left margin to the hard margin for the user selected paper,
        LeftMargin = CInt(e.PageSettings.HardMarginX)

        ' set the top margin to the hard margin for the user selected paper,
        TopMargin = CInt(e.PageSettings.HardMarginY)

        ' One label is printed, and the letter then steps once and turns back at the ends of the
        ' alphabet, as in PrintDocument9.
        If BeginningPageLetterAsInteger = EndingPageLetterAsInteger Then  'printing only one page

            SetOutputStringLetters()

            ' Measure string using TextRenderer -- results are integer values
            TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

            'and Width
            TextWidth = TextSize.Width

            Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                       * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

            ' Uses the same centring formula as PrintDocument9, with a fixed 50-unit top offset
            ' and the hard margins subtracted.
            Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                  - TopMargin

            e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

            If IncreaseNumberFlag = True Then
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
            Else
                BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
            End If

            Select Case EndingPageLetterAsInteger

                Case 65 To 90 'Chr A To Chr Z

                    If BeginningPageLetterAsInteger > 90 Then 'Chr Z

                        If EndingPageLetterAsInteger = 90 Then

                            BeginningPageLetterAsInteger = 90 - PageNumberIncrement  'Chr Z

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = False

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "Z"

                            IncreaseNumberFlag = False

                        End If

                    ElseIf BeginningPageLetterAsInteger < 65 Then 'Chr A

                        If EndingPageLetterAsInteger = 65 Then

                            BeginningPageLetterAsInteger = 65 + PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = True

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "A"

                            IncreaseNumberFlag = True

                        End If

                    Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                    End If

                Case 97 To 122  'Chr a To Chr z

                    If BeginningPageLetterAsInteger > 122 Then

                        If EndingPageLetterAsInteger = 122 Then

                            BeginningPageLetterAsInteger = 122 - PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = False

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "z"

                            IncreaseNumberFlag = False

                        End If

                    ElseIf BeginningPageLetterAsInteger < 97 Then 'Chr a

                        If EndingPageLetterAsInteger = 97 Then

                            BeginningPageLetterAsInteger = 97 + PageNumberIncrement

                            MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                            IncreaseNumberFlag = True

                        Else

                            MaskedTextBoxBeginningPageNumber.Text = "a"

                            IncreaseNumberFlag = True

                        End If

                    Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                    End If

            End Select

            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

            ' Only the count advances here, and it wraps after the last label on the sheet.
            LabelNumber += 1

            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

            End If

            e.HasMorePages = False

        ElseIf BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then  ' Begin and End page letters are different - loop until label number > LabelsPerPage
            'print from low to high number
            While LabelNumber <= LabelsPerPage And BeginningPageLetterAsInteger <= EndingPageLetterAsInteger

                ' Each pass draws one label and moves across the row. The loop stops when the
                ' sheet is full or the range is exhausted.
                SetOutputStringLetters()

                ' Measure string using TextRenderer -- results are integer values
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

                'and Width
                TextWidth = TextSize.Width

                Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                           * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

                Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                      - TopMargin

                e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

                BeginningPageLetterAsInteger += PageNumberIncrement

                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                LabelNumber += 1

                ' Columns fill first. With LabelColumns = 3, the label after column 3 goes to
                ' column 1 of the next row.
                LabelColumnNumber += 1

                If LabelColumnNumber > LabelColumns Then

                    LabelColumnNumber = 1

                    LabelRowNumber += 1

                End If

            End While

            ' Letters remain, so another page is requested. It resumes from the shared letter and
            ' position fields.
            If BeginningPageLetterAsInteger <= EndingPageLetterAsInteger Then

                e.HasMorePages = True

            Else

                ' The range is finished. Overrunning Z or z clamps the box to that letter and
                ' turns the direction to decreasing.
                Select Case EndingPageLetterAsInteger

                    Case 65 To 90 'Chr A To Chr Z

                        If BeginningPageLetterAsInteger > 90 Then

                            MaskedTextBoxBeginningPageNumber.Text = "Z"

                            IncreaseNumberFlag = False

                        End If

                    Case 97 To 122  'Chr a To Chr z

                        If BeginningPageLetterAsInteger > 122 Then

                            MaskedTextBoxBeginningPageNumber.Text = "z"

                            IncreaseNumberFlag = False

                        End If

                    Case Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                End Select

                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

                e.HasMorePages = False

            End If

            ' The position resets only on a full sheet, so a part-used sheet continues at its next
            ' label.
            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

                LabelRowNumber = 1

                LabelColumnNumber = 1

            End If

        Else 'print from high to low number

            ' This is the descending run in row order, ending once the letter drops below the end
            ' letter.
            While LabelNumber <= LabelsPerPage And BeginningPageLetterAsInteger >= EndingPageLetterAsInteger

                SetOutputStringLetters()

                ' Measure string using TextRenderer -- results are integer values
                TextSize = TextRenderer.MeasureText(OutputString, Drawfont)

                'and Width
                TextWidth = TextSize.Width

                Drawpoint.X = ((LabelColumnNumber * LabelsSpaceBetween) + ((LabelColumnNumber - 1) _
                                           * LabelWidthInPixels) + ((LabelWidthInPixels - TextWidth) / 2)) - LeftMargin

                Drawpoint.Y = ((50 + (LabelRowNumber - 1) * LabelHeightInPixels) + (LabelHeightInPixels / 2)) - (FontHeightPrinter / 2) _
                                                                      - TopMargin

                e.Graphics.DrawString(OutputString, Drawfont, DrawbrushLetter, Drawpoint) 'prints output string

                BeginningPageLetterAsInteger -= PageNumberIncrement

                MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                LabelNumber += 1

                LabelColumnNumber += 1

                If LabelColumnNumber > LabelColumns Then

                    LabelColumnNumber = 1

                    LabelRowNumber += 1

                End If

            End While

            If BeginningPageLetterAsInteger >= EndingPageLetterAsInteger Then

                e.HasMorePages = True

            Else

                ' Running below A or a clamps the box to that letter and turns the direction to
                ' increasing.
                Select Case EndingPageLetterAsInteger

                    Case 65 To 90 'Chr A To Chr Z

                        If BeginningPageLetterAsInteger < 65 Then

                            MaskedTextBoxBeginningPageNumber.Text = "A"

                            IncreaseNumberFlag = True

                        End If

                    Case 97 To 122  'Chr a To Chr z

                        If BeginningPageLetterAsInteger < 97 Then

                            MaskedTextBoxBeginningPageNumber.Text = "a"

                            IncreaseNumberFlag = True

                        End If

                    Case Else

                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)

                End Select

                MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text

                e.HasMorePages = False

            End If

            ' The position resets only on a full sheet, so a part-used sheet continues at its next
            ' label.
            If LabelNumber > LabelsPerPage Then

                LabelNumber = 1

                LabelRowNumber = 1

                LabelColumnNumber = 1

            End If

        End If
        DrawbrushLetter.Dispose()

    End Sub

    ''' <summary>
    ''' Spaces typed in the prefix box are shown as underscores. The output builders turn them back
    ''' into spaces, so an underscore the user types also prints as a space.
    ''' </summary>
    Private Sub TextBoxTextToPrecedePageNumber_TextChanged(ByVal sender As Object, _
               ByVal e As System.EventArgs) Handles TextBoxTextToPrecedePageNumber.TextChanged

        ' The value 1000 marks that no space has been found yet.
        Dim LastSpace As Integer = 1000

        Dim I As Integer = 0

        Dim ISpace As String = " "

        If Len(TextBoxTextToPrecedePageNumber.Text) > 0 Then
            'find any spaces and replace with underlines
            For I = 0 To (TextBoxTextToPrecedePageNumber.Text.Length - 1)

                ' Remembers the index of the last space in the text.
                If Asc(TextBoxTextToPrecedePageNumber.Text.Chars(I)) = Asc(ISpace) Then

                    LastSpace = I

                End If

            Next

            If LastSpace < 1000 Then
                'replace a space with underline
                TempString3 = TextBoxTextToPrecedePageNumber.Text
                ' Setting Text raises TextChanged again. That nested call finds no spaces and does
                ' nothing, so the handler runs at most twice.
                TextBoxTextToPrecedePageNumber.Text = TempString3.Replace(" ", "_")
                ' Puts the caret just after the replaced space. Example: typing "Lot " puts the
                ' space at index 3, giving "Lot_" with the caret at 4.
                TextBoxTextToPrecedePageNumber.SelectionStart = LastSpace + 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Does the same space-to-underscore swap for the suffix box.
    ''' </summary>
    Private Sub TextBoxTextToFollowPageNumber_TextChanged(ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles TextBoxTextToFollowPageNumber.TextChanged

        Dim LastSpace As Integer = 1000

        Dim I As Integer = 0

        Dim ISpace As String = " "

        If Len(TextBoxTextToFollowPageNumber.Text) > 0 Then
            'find any spaces and replace with underlines
            For I = 0 To (TextBoxTextToFollowPageNumber.Text.Length - 1)

                If Asc(TextBoxTextToFollowPageNumber.Text.Chars(I)) = Asc(ISpace) Then

                    LastSpace = I

                End If

            Next

            If LastSpace < 1000 Then
                'replace a space with underline
                TempString3 = TextBoxTextToFollowPageNumber.Text
                TextBoxTextToFollowPageNumber.Text = TempString3.Replace(" ", "_")
                TextBoxTextToFollowPageNumber.SelectionStart = LastSpace + 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds prefix + page number + suffix for numeric labels, optionally zero-padding the number.
    ''' The padding width comes from the digits combo box, clamped and widened as needed.
    ''' </summary>
    Private Sub SetOutputString()

        TempString3 = TextBoxTextToPrecedePageNumber.Text

        If Len(TempString3) > 0 Then
            'replace any underlines with spaces
            TempString4 = TempString3.Replace("_", " ")

        Else

            TempString4 = ""

        End If

        ' Without leading zeros the trimmed number is used as typed.
        If CheckBoxLeadingZeros.Checked = False Then

            OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

        Else 'with leading zeros

            Try

                ' If the combo text cannot be read as a number, the width falls back to 6. Str(6)
                ' writes " 6" with a leading space into the combo box.
                NumberFieldDigits = CInt(ComboBoxNumberFieldDigits.Text)

            Catch ex As Exception

                'set number field digits to 6
                NumberFieldDigits = 6

                'display the number
                ComboBoxNumberFieldDigits.Text = Str(NumberFieldDigits)

            End Try

            ' Widths outside 2..6 become 6.
            If NumberFieldDigits < 2 Or NumberFieldDigits > 6 Then 'set to 6

                NumberFieldDigits = 6

            End If

            TempString3 = Trim(MaskedTextBoxBeginningPageNumber.Text)

            ' Widens the field when the typed start number is longer than the chosen width. For
            ' example, "12345" with width 3 becomes width 5.
            If Len(TempString3) > NumberFieldDigits Then
                'expand the number field to accommodate this number
                ComboBoxNumberFieldDigits.Text = CStr(Len(TempString3))

                NumberFieldDigits = Len(TempString3)

            End If

            'repeat the above code for the ending label number
            TempString3 = Trim(MaskedTextBoxEndingPageNumber.Text)

            If Len(TempString3) > NumberFieldDigits Then
                'expand the number field to accommodate this number
                ComboBoxNumberFieldDigits.Text = CStr(Len(TempString3))

                NumberFieldDigits = Len(TempString3)

            End If

            ' The number of zeros depends on the value of BeginningPageNumber, not on the text
            ' length. Example: width 4 and BeginningPageNumber 42 give "00" + "42" = "0042".
            Select Case NumberFieldDigits

                Case 2
                    'add a leading zero to the label name
                    If BeginningPageNumber < 10 Then

                        OutputString = TempString4 + "0" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    Else

                        OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    End If

                Case 3

                    If BeginningPageNumber < 10 Then
                        'and add a leading zero to the label name
                        OutputString = TempString4 + "00" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 100 Then

                        OutputString = TempString4 + "0" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    Else
                        'do not add a leading zero
                        OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    End If

                Case 4
                    'add a leading zero to the label name
                    If BeginningPageNumber < 10 Then

                        OutputString = TempString4 + "000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 100 Then

                        OutputString = TempString4 + "00" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 1000 Then

                        OutputString = TempString4 + "0" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    Else

                        OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    End If

                Case 5

                    'add a leading zero to the label name
                    If BeginningPageNumber < 10 Then

                        OutputString = TempString4 + "0000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 100 Then

                        OutputString = TempString4 + "000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 1000 Then

                        OutputString = TempString4 + "00" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 10000 Then

                        OutputString = TempString4 + "0" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    Else

                        OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    End If

                ' Handles width 6, and also any width above 6 reached by widening. The combo box
                ' is reset to 6 in both cases, and numbers of 100000 or more get no padding.
                Case Else 'set to 6

                    ComboBoxNumberFieldDigits.Text = Str(6)

                    'add a leading zero to the label name
                    If BeginningPageNumber < 10 Then

                        OutputString = TempString4 + "00000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 100 Then

                        OutputString = TempString4 + "0000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 1000 Then

                        OutputString = TempString4 + "000" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 10000 Then

                        OutputString = TempString4 + "00" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    ElseIf BeginningPageNumber < 100000 Then

                        OutputString = TempString4 + "0" + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    Else

                        OutputString = TempString4 + Trim(MaskedTextBoxBeginningPageNumber.Text)

                    End If

            End Select

        End If

        ' The suffix gets the same underscore-to-space conversion as the prefix.
        TempString5 = TextBoxTextToFollowPageNumber.Text

        If Len(TempString5) > 0 Then

            'replace any underlines with spaces
            TempString6 = TempString5.Replace("_", " ")

        Else

            TempString6 = ""

        End If

        ' OutputString always ends with the suffix, whichever padding branch ran above.
        OutputString += TempString6

    End Sub

    ''' <summary>
    ''' Builds the letter label text from prefix, letter and suffix. It reads the letter from
    ''' BeginningPageLetterAsInteger, not from the text box, so it must be called after the code is
    ''' set and before measuring and drawing.
    ''' </summary>
    Private Sub SetOutputStringLetters()

        ' The shared temp strings are cleared first, so an empty prefix or suffix does not pick up
        ' text left by an earlier call.
        TempString4 = "" 'text to precede page letter

        TempString3 = TextBoxTextToPrecedePageNumber.Text

        If Len(TempString3) > 0 Then

            'replace any underlines with spaces
            TempString4 = TempString3.Replace("_", " ")

        End If

        TempString5 = TextBoxTextToFollowPageNumber.Text

        TempString6 = ""

        If Len(TempString5) > 0 Then

            'replace any underlines with spaces
            TempString6 = TempString5.Replace("_", " ")

        End If

        ' Chr turns the current code into its character, for example 66 into "B", placed between
        ' prefix and suffix.
        OutputString = TempString4 + Chr(BeginningPageLetterAsInteger) + TempString6

    End Sub

#End Region

End Class
