' Prints the next Bates stamp, either a page number or a single letter, when the Print Next button
' is clicked, then steps the beginning value toward the ending value so the following click prints
' the next one. The click handler first decides whether the beginning box holds a number or a
' letter. It then validates the increment and the ending value and works out the direction of
' travel in IncreaseNumberFlag, which carries over between clicks. One of four label layouts, or
' normal page printing, is chosen from the radio buttons: label layouts ask for a starting label
' position and print through PrintDocument3 or PrintDocument6, while normal printing uses
' PrintDocument1. Every Print call is preceded by SetOutputString or SetOutputStringLetters, and
' only normal printing advances and writes back the beginning and ending values.
Imports System.Drawing.Printing
Imports System.Drawing.Graphics
Imports System.IO.FileSystemWatcher

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole print-next cycle on each click: validation, direction, layout choice, print
    ''' dialog, printing and, for normal printing, advancing the page number or letter. Nothing is
    ''' printed and the beginning value is not advanced if the beginning entry, increment or top
    ''' margin is invalid, or if the user cancels a label dialog or the print dialog.
    ''' </summary>
    Private Sub ButtonPrintNext_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPrintNext.Click

        ' Catch targets only; each Try below reports a failure through a flag or a message box,
        ' never through the exception object.
        Dim ExceptionData, ExceptionData2, ExceptionData3, ExceptionData4, ExceptionData5, ExceptionData6, ExceptionData7 As Exception

        ' Every validity flag starts True on each click and is cleared only by a failed conversion
        ' or range check, so a False left over from an earlier click cannot block this one.
        ContinueFlag = True
        ValidBeginningNumberFlag = True
        ValidEndingNumberFlag = True
        ValidBeginningLetterFlag = True
        ValidEndingLetterFlag = True
        ValidPageNumberIncrementFlag = True
        ValidTopMarginFlag = True

        Try
            ' The beginning box is first tried as a number; if its text cannot be converted, only
            ' the number flag is cleared and the letter test below decides whether the entry is
            ' usable.
            BeginningPageNumber = MaskedTextBoxBeginningPageNumber.Text
        Catch ExceptionData
            ValidBeginningNumberFlag = False
        End Try

        Try
            ' Asc returns the code of the first character only and throws on an empty box, so text
            ' such as "B7" passes as the letter B here, while any text that converts as a number
            ' is taken by the number path first.
            BeginningPageLetterAsInteger = Asc(MaskedTextBoxBeginningPageNumber.Text)
        Catch ExceptionData2
            ValidBeginningLetterFlag = False
        End Try
        If ValidBeginningLetterFlag = True Then
            ' Only ASCII A to Z (65 to 90) and a to z (97 to 122) count as letters; digits,
            ' punctuation and every other character leave the letter flag False.
            Select Case BeginningPageLetterAsInteger
                Case 65 To 90
                    ValidBeginningLetterFlag = True
                Case 97 To 122
                    ValidBeginningLetterFlag = True
                Case Else
                    ValidBeginningLetterFlag = False
            End Select
        End If

        ' A number takes priority: when the text converts as a number the numeric path runs even
        ' if the letter test also passed, and the letter path runs only when the conversion failed
        ' and the first character is a letter.
        If ValidBeginningNumberFlag = False And ValidBeginningLetterFlag = False Then  'Invalid number entry - display error message
            MessageBox.Show("ERROR - Invalid Data - Beginning Page Number/Letter", "ezBates", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        ElseIf ValidBeginningNumberFlag = True Then  'Valid number entry - process normally

            Try
                ' A bad increment is reported and stops the click here, before any label or print
                ' dialog is shown.
                PageNumberIncrement = MaskedTextBoxPageNumberIncrement.Text
            Catch ExceptionData3
                MessageBox.Show("ERROR - Invalid Data - Page Number Increment", "ezBates", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                ValidPageNumberIncrementFlag = False
            End Try
            If ValidPageNumberIncrementFlag = True Then

                Try
                    ' A blank or unreadable ending number shows no message; it only clears the
                    ' flag, and the direction logic below replaces the ending value with the
                    ' beginning value.
                    EndingPageNumber = MaskedTextBoxEndingPageNumber.Text
                Catch ExceptionData5
                    ValidEndingNumberFlag = False
                End Try

                ' The two ends of the 1 to 999999 range fix the direction whatever the ending
                ' number says: at 1 the number can only go up and at 999999 only down.
                If BeginningPageNumber = 1 Then  'If Bates # is 1 - increase only
                    IncreaseNumberFlag = True
                    If ValidEndingNumberFlag = False Then
                        EndingPageNumber = BeginningPageNumber
                    End If
                ElseIf BeginningPageNumber = 999999 Then  'If Bates # is 999999 - decrease only
                    IncreaseNumberFlag = False
                    If ValidEndingNumberFlag = False Then
                        EndingPageNumber = BeginningPageNumber
                    End If
                Else
                    ' With a valid ending number the direction points from beginning toward
                    ' ending, e.g. beginning 500 and ending 120 give a decreasing run; when the
                    ' two are equal neither branch runs and IncreaseNumberFlag keeps its value
                    ' from the previous click.
                    If ValidEndingNumberFlag = True Then
                        If EndingPageNumber < BeginningPageNumber Then
                            IncreaseNumberFlag = False
                        ElseIf EndingPageNumber > BeginningPageNumber Then
                            IncreaseNumberFlag = True
                        End If
                    Else  'If Ending Number is invalid or => Beginning Number, do not decrement
                        ' Without a usable ending number the run is treated as a one-value range
                        ' counting upward, so after printing the ending number is pulled up
                        ' together with the beginning.
                        EndingPageNumber = BeginningPageNumber
                        IncreaseNumberFlag = True
                    End If
                End If

                ' Buttons 1 and 2 choose the 80-label sheet (4 columns by 20 rows) numbered across
                ' or down, and buttons 3 and 4 the 30-label sheet (3 by 10); none of the label
                ' branches advance the page number afterwards.
                If RadioButtonLabels1.Checked = True Then  '4X20 Labels (Small)

                    ' The inches-from-top text is saved before the label dialog because, once the
                    ' dialog returns OK, the label number is read from that same box and the saved
                    ' text is put back afterwards.
                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormSmallLabelsNumberedAcross.ShowDialog()
                    If FormSmallLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' The label geometry is assigned on every pass because the large-sheet
                        ' branches write different values into the same variables.
                        LabelsPerPage = 80
                        LabelHeightInPixels = 50
                        LabelWidthInPixels = 175
                        LabelColumns = 4
                        LabelsSpaceBetween = 25
                        ' Only the first two characters of the inches-from-top box are used,
                        ' trimmed, so label numbers have at most two digits.
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        ' Numbered across: row = 1 + (n - 1) \ columns and column = n minus the
                        ' labels in earlier rows; label 7 with 4 columns gives row 1 + 6 \ 4 = 2
                        ' and column 7 - 4 = 3.
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - ((LabelRowNumber - 1) * LabelColumns)

                        ' Assigning the document lets the print dialog apply the chosen printer
                        ' and settings to PrintDocument3 before it prints.
                        PrintDialog1.Document = PrintDocument3
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            ' In every branch the output routine runs only after the user confirms
                            ' and right before Print; number branches use SetOutputString, letter
                            ' branches SetOutputStringLetters.
                            Call SetOutputString()
                            PrintDocument3.Print()
                        End If

                        ' This runs whether or not the print dialog was confirmed, so after an OK
                        ' label dialog the inches-from-top box always gets its saved text back.
                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        ' Str puts a leading space before a positive number, hence Trim; the label
                        ' number is written back into the label dialog's own text box.
                        FormSmallLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels2.Checked = True Then  '4X20 Labels (Small)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormSmallLabelsNumberedDown.ShowDialog()
                    If FormSmallLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Down-numbered layouts set LabelRows rather than LabelColumns, since
                        ' their position math divides by rows.
                        LabelsPerPage = 80
                        LabelHeightInPixels = 50
                        LabelWidthInPixels = 175
                        LabelRows = 20
                        LabelsSpaceBetween = 25
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        ' Numbered down: column = 1 + (n - 1) \ rows and row = n minus the labels
                        ' in earlier columns; label 25 with 20 rows gives column 1 + 24 \ 20 = 2
                        ' and row 25 - 20 = 5.
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - ((LabelColumnNumber - 1) * LabelRows)

                        PrintDialog1.Document = PrintDocument3
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputString()
                            PrintDocument3.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormSmallLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels3.Checked = True Then  '3X10 Labels (Large)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormLargeLabelsNumberedAcross.ShowDialog()
                    If FormLargeLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Large sheet: 30 labels in 3 columns, with taller and wider cells and a
                        ' smaller gap than the small sheet.
                        LabelsPerPage = 30
                        LabelHeightInPixels = 100
                        LabelWidthInPixels = 265
                        LabelColumns = 3
                        LabelsSpaceBetween = 10
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        ' Label 10 with 3 columns gives row 1 + 9 \ 3 = 4 and column 10 - 9 = 1.
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - ((LabelRowNumber - 1) * LabelColumns)

                        PrintDialog1.Document = PrintDocument3
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputString()
                            PrintDocument3.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels4.Checked = True Then  '3X10 Labels (Large)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormLargeLabelsNumberedDown.ShowDialog()
                    If FormLargeLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then

                        LabelsPerPage = 30
                        LabelHeightInPixels = 100
                        LabelWidthInPixels = 265
                        LabelRows = 10
                        LabelsSpaceBetween = 10
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        ' Label 14 with 10 rows gives column 1 + 13 \ 10 = 2 and row 14 - 10 = 4.
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - ((LabelColumnNumber - 1) * LabelRows)

                        PrintDialog1.Document = PrintDocument3
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputString()
                            PrintDocument3.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)

                    End If

                Else  'Normal (Non-Label) Printing

                    Try
                        ' 20 hundredths are taken off the converted value, so 1.5 inches gives 100
                        ' * 1.5 - 20 = 130; CSng throws on text it cannot read, which is reported
                        ' and blocks printing.
                        Drawpoint.Y = (100 * CSng(MaskedTextBoxInchesFromTop.Text)) - 20  'Convert to hundredths of an inch from inches
                    Catch ExceptionData6
                        MessageBox.Show("ERROR - Invalid Data - Inches From Top", "ezBates", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                        ValidTopMarginFlag = False
                    End Try

                    If ValidTopMarginFlag = True Then

                        ' On Print Button - Update Print Range
                        PrintDialog1.Document = PrintDocument1
                        Dim returndialog As New DialogResult

                        ' The print dialog is modal; only OK leads to printing and to advancing
                        ' the number.
                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputString()
                            ' Advancing happens only after a confirmed print, so cancelling the
                            ' dialog leaves both boxes as they were for another try.
                            PrintDocument1.Print()

                            'Update number based on type of increment/decrement
                            If IncreaseNumberFlag = True Then
                                ' Counting up stops at 999999 and drags the ending number along
                                ' once it is passed; beginning 998, ending 1000 and increment 5
                                ' give 1003, which also becomes the ending number.
                                BeginningPageNumber = BeginningPageNumber + PageNumberIncrement
                                If BeginningPageNumber > 999999 Then
                                    BeginningPageNumber = 999999
                                End If
                                If BeginningPageNumber > EndingPageNumber Then
                                    EndingPageNumber = BeginningPageNumber
                                End If
                            Else
                                ' Counting down stops at 1 and pulls the ending number down once
                                ' it is passed; beginning 7, ending 3 and increment 5 give 2,
                                ' which also becomes the ending number.
                                BeginningPageNumber = BeginningPageNumber - PageNumberIncrement
                                If BeginningPageNumber < 1 Then
                                    BeginningPageNumber = 1
                                End If
                                If EndingPageNumber > BeginningPageNumber Then
                                    EndingPageNumber = BeginningPageNumber
                                End If
                            End If

                            'Restore Page Number
                            TempString = Str(BeginningPageNumber)
                            ' Trim removes the leading space Str adds, and the next click re-reads
                            ' both boxes, so they carry the run forward.
                            TempString2 = Trim(TempString)
                            MaskedTextBoxBeginningPageNumber.Text = TempString2
                            TempString = Str(EndingPageNumber)
                            TempString2 = Trim(TempString)
                            MaskedTextBoxEndingPageNumber.Text = TempString2

                        End If

                    End If

                End If

            Else  'Done - do not process print button
            End If
        Else  'Check beginning letter

            Try
                ' The letter path needs its own increment check because the number path above was
                ' skipped.
                PageNumberIncrement = MaskedTextBoxPageNumberIncrement.Text
            Catch ExceptionData4
                MessageBox.Show("ERROR - Invalid Data - Page Number Increment", "ezBates", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                ValidPageNumberIncrementFlag = False
            End Try

            If ValidPageNumberIncrementFlag = True Then

                Try
                    ' The ending box is read like the beginning one: first character only, with an
                    ' empty box making Asc throw.
                    EndingPageLetterAsInteger = Asc(MaskedTextBoxEndingPageNumber.Text)
                Catch ExceptionData7
                    ValidEndingLetterFlag = False
                End Try
                If ValidEndingLetterFlag = True Then
                    ' The same A to Z and a to z range test as for the beginning letter.
                    Select Case EndingPageLetterAsInteger
                        Case 65 To 90
                            ValidEndingLetterFlag = True
                        Case 97 To 122
                            ValidEndingLetterFlag = True
                        Case Else
                            ValidEndingLetterFlag = False
                    End Select
                End If

                ' An unusable ending letter is replaced by the beginning letter's code and the run
                ' counts upward; the ending box itself keeps the text as typed.
                If ValidEndingLetterFlag = False Then  'If Ending Number is invalid or =>Beginning Number, do not decrement
                    EndingPageLetterAsInteger = BeginningPageLetterAsInteger
                    IncreaseNumberFlag = True
                    ValidEndingLetterFlag = True
                Else  'Ending Letter is valid - check for same case if needed
                    ' The ending letter is moved into the beginning letter's case using the gap of
                    ' 32 between ASCII capitals and small letters, and the box is rewritten;
                    ' beginning D with ending x (120) makes the ending X (88).
                    If BeginningPageLetterAsInteger <= 90 Then  'Beginning page is uppercase letter
                        If EndingPageLetterAsInteger >= 97 Then  'Change to uppercase if needed
                            EndingPageLetterAsInteger = EndingPageLetterAsInteger - 32
                            MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                        End If
                    Else  'Beginning page is lowercase letter
                        ' For a valid letter this test always holds, because any valid code above
                        ' 90 lies in 97 to 122.
                        If BeginningPageLetterAsInteger >= 97 Then
                            If EndingPageLetterAsInteger <= 90 Then  'Change to lowercase if needed
                                EndingPageLetterAsInteger = EndingPageLetterAsInteger + 32
                                MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                            End If
                        End If
                    End If
                    ' As in the number path, the direction points from beginning toward ending,
                    ' and equal letters keep the flag from the previous click.
                    If EndingPageLetterAsInteger < BeginningPageLetterAsInteger Then
                        IncreaseNumberFlag = False
                    ElseIf EndingPageLetterAsInteger = BeginningPageLetterAsInteger Then
                        'Use flag from last time - no change
                    Else
                        IncreaseNumberFlag = True
                    End If
                End If

                ' Letter labels use the same four layouts and position math as the number path but
                ' print through PrintDocument6 with SetOutputStringLetters.
                If RadioButtonLabels1.Checked = True Then  '4X20 Labels (Small)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormSmallLabelsNumberedAcross.ShowDialog()
                    If FormSmallLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then

                        LabelsPerPage = 80
                        LabelHeightInPixels = 50
                        LabelWidthInPixels = 175
                        LabelColumns = 4
                        LabelsSpaceBetween = 25
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - ((LabelRowNumber - 1) * LabelColumns)

                        ' PrintDocument6 is used for every letter label layout, where the number
                        ' labels use PrintDocument3.
                        PrintDialog1.Document = PrintDocument6
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputStringLetters()
                            PrintDocument6.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormSmallLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels2.Checked = True Then  '4X20 Labels (Small)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormSmallLabelsNumberedDown.ShowDialog()
                    If FormSmallLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then

                        LabelsPerPage = 80
                        LabelHeightInPixels = 50
                        LabelWidthInPixels = 175
                        LabelRows = 20
                        LabelsSpaceBetween = 25
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - ((LabelColumnNumber - 1) * LabelRows)

                        PrintDialog1.Document = PrintDocument6
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputStringLetters()
                            PrintDocument6.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormSmallLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels3.Checked = True Then  '3X10 Labels (Large)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormLargeLabelsNumberedAcross.ShowDialog()
                    If FormLargeLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then

                        LabelsPerPage = 30
                        LabelHeightInPixels = 100
                        LabelWidthInPixels = 265
                        LabelColumns = 3
                        LabelsSpaceBetween = 10
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - ((LabelRowNumber - 1) * LabelColumns)

                        PrintDialog1.Document = PrintDocument6
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputStringLetters()
                            PrintDocument6.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)

                    End If

                ElseIf RadioButtonLabels4.Checked = True Then  '3X10 Labels (Large)

                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormLargeLabelsNumberedDown.ShowDialog()
                    If FormLargeLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then

                        LabelsPerPage = 30
                        LabelHeightInPixels = 100
                        LabelWidthInPixels = 265
                        LabelRows = 10
                        LabelsSpaceBetween = 10
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = TempString2
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - ((LabelColumnNumber - 1) * LabelRows)

                        PrintDialog1.Document = PrintDocument6
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            Call SetOutputStringLetters()
                            PrintDocument6.Print()
                        End If

                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString

                        'Restore Page Number
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)

                    End If

                Else  'Normal (Non-Label) Printing

                    Try
                        ' Same top offset conversion and error handling as in the number path.
                        Drawpoint.Y = (100 * CSng(MaskedTextBoxInchesFromTop.Text)) - 20  'Convert to hundredths of an inch from inches
                    Catch ExceptionData6
                        MessageBox.Show("ERROR - Invalid Data - Inches From Top", "ezBates", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                        ValidTopMarginFlag = False
                    End Try

                    If ValidTopMarginFlag = True Then

                        'On Print Button - Update Print Range
                        PrintDialog1.Document = PrintDocument1
                        Dim returndialog As New DialogResult

                        returndialog = PrintDialog1.ShowDialog()

                        If returndialog = DialogResult.OK Then
                            ' The letter output routine runs after confirmation and before Print,
                            ' using the beginning and ending letters chosen above.
                            Call SetOutputStringLetters()
                            PrintDocument1.Print()

                            'Update letter based on type of increment/decrement
                            Select Case BeginningPageLetterAsInteger  'Wrap case

                                ' At A or a the direction is forced upward and at Z or z forced
                                ' downward, whatever the flag held, so a run that reaches an end
                                ' of the alphabet turns back instead of stopping; Z with increment
                                ' 3 gives W and a downward run.
                                Case 65 'A
                                    IncreaseNumberFlag = True
                                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                Case 90 'Z
                                    IncreaseNumberFlag = False
                                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                Case 97 'a
                                    IncreaseNumberFlag = True
                                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                Case 122 'z
                                    IncreaseNumberFlag = False
                                    BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                                    MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                ' Between the ends the stored direction decides; the new letter is
                                ' written to the box by the range check below.
                                Case Else
                                    If IncreaseNumberFlag = True Then
                                        BeginningPageLetterAsInteger = BeginningPageLetterAsInteger + PageNumberIncrement
                                    Else
                                        BeginningPageLetterAsInteger = BeginningPageLetterAsInteger - PageNumberIncrement
                                    End If
                            End Select

                            'Check for overflow/underflow
                            Select Case EndingPageLetterAsInteger
                                ' The alphabet range is taken from the ending letter, which was
                                ' put into the beginning letter's case above or copied from it, so
                                ' both share one range; overshooting either end snaps to that end
                                ' and reverses the direction.
                                Case 65 To 90 'A to Z
                                    ' For example Y (89) plus 3 is 92, which snaps to Z (90) and
                                    ' turns the run downward.
                                    If BeginningPageLetterAsInteger > 90 Then
                                        BeginningPageLetterAsInteger = 90
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        IncreaseNumberFlag = False
                                    ElseIf BeginningPageLetterAsInteger < 65 Then
                                        BeginningPageLetterAsInteger = 65
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        IncreaseNumberFlag = True
                                    Else  'Restore Page Letter
                                        ' Inside the range the new beginning letter is shown, and
                                        ' if it has moved past the ending letter in the direction
                                        ' of travel, the ending box is set to match it; counting
                                        ' up from E to G with ending F makes the ending G. Only
                                        ' the box changes here, and the next click re-reads it.
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        Select Case IncreaseNumberFlag
                                            Case False 'Must be lower than end to false move from beginning to end
                                                If BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
                                                    MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                                                End If
                                            Case True 'Must be higher than end to true move from beginning to end
                                                If BeginningPageLetterAsInteger > EndingPageLetterAsInteger Then
                                                    MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                                                End If
                                        End Select
                                    End If
                                Case 97 To 122  'a to z
                                    ' Unlike the capital-letter branch, the small-letter branch
                                    ' also rewrites the ending box from the stored ending code
                                    ' when it snaps to an end.
                                    If BeginningPageLetterAsInteger > 122 Then
                                        BeginningPageLetterAsInteger = 122
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                                        IncreaseNumberFlag = False
                                    ElseIf BeginningPageLetterAsInteger < 97 Then
                                        ' For example c (99) minus 5 is 94, which snaps to a (97)
                                        ' and turns the run upward.
                                        BeginningPageLetterAsInteger = 97
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                                        IncreaseNumberFlag = True
                                    Else  'Restore Page Letter
                                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                                        Select Case IncreaseNumberFlag
                                            Case False 'Must be lower than end to false move from beginning to end
                                                If BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
                                                    MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                                                End If
                                            Case True 'Must be higher than end to true move from beginning to end
                                                If BeginningPageLetterAsInteger > EndingPageLetterAsInteger Then
                                                    MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                                                End If
                                        End Select
                                    End If
                            End Select
                        End If

                    End If

                End If

            End If

        End If


    End Sub

End Class
