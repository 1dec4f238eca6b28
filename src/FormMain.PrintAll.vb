' Turns the form's entries into printed page stamps or labels. A click handler reads the beginning
' entry as either a number or a single letter, checks the step and the ending entry, and picks one
' of several PrintDocument objects to hand to PrintDialog1. Nothing reaches the page handlers as
' arguments: the click handler fills shared form fields (BeginningPageNumber, PageNumberIncrement,
' IncreaseNumberFlag, ValidBeginningNumberFlag, the label geometry) and calls SetOutputString or
' SetOutputStringLetters before Print, and the PrintPage handlers read those fields. The page
' handlers then step the counter and write the next value back into the beginning and ending
' boxes, so each click carries on from where the last run stopped.
Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the entries in a fixed order and returns at the first failure, each with its own
    ''' message: beginning, increment, ending, then inches from top. Two parallel paths follow, one
    ''' for numbers and one for letters. Within each path, a checked label radio button takes
    ''' priority over the single-page modes.
    ''' </summary>
    Private Sub ButtonPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrintAll.Click

        ' These are form fields shared with the page handlers, such as ValidBeginningNumberFlag in
        ' PrintDocument1_PrintPage. They are reset on every click so a result from an earlier
        ' click cannot leak into this one.
        ContinueFlag = True
        ValidBeginningNumberFlag = True
        ValidBeginningLetterFlag = True
        ValidEndingLetterFlag = True
        'beginning page number must be a number
        Try
            ' CInt throws on text that is not a number, which marks the entry as possibly a letter
            ' rather than ending the handler.
            BeginningPageNumber = CInt(MaskedTextBoxBeginningPageNumber.Text)
        Catch ex As Exception
            ValidBeginningNumberFlag = False
        End Try
        'beginning page number must be a letter
        Try
            ' Asc takes the code of the first character only and throws on an empty box, so an
            ' empty entry fails both tests. A numeric entry starts with a digit or a space, so it
            ' lands outside both letter ranges below and counts as a number only.
            BeginningPageLetterAsInteger = Asc(MaskedTextBoxBeginningPageNumber.Text)
        Catch ex As Exception
            ValidBeginningLetterFlag = False
        End Try
        If ValidBeginningLetterFlag = True Then
            ' ASCII ranges: 65 to 90 is A to Z and 97 to 122 is a to z. Anything else, such as a
            ' digit or a punctuation mark, is not a letter.
            Select Case BeginningPageLetterAsInteger
                Case 65 To 90
                    ValidBeginningLetterFlag = True
                Case 97 To 122
                    ValidBeginningLetterFlag = True
                Case Else
                    ValidBeginningLetterFlag = False
            End Select
        End If
        ' The entry is rejected only when it is neither a readable number nor a letter. Either
        ' kind on its own is enough to continue.
        If ValidBeginningNumberFlag = False And ValidBeginningLetterFlag = False Then
            MessageBox.Show("ERROR - Invalid Data - Beginning Page Number/Letter", "ezBates", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                        MessageBoxOptions.DefaultDesktopOnly)
            Exit Sub
        End If
        'read page number increment and test for valid number
        Try
            PageNumberIncrement = CInt(MaskedTextBoxPageNumberIncrement.Text)
            ' A step below 1 never gets past the ending value, so it is refused like unreadable text.
            If PageNumberIncrement < 1 Then Throw New OverflowException()
        Catch ex As Exception
            MessageBox.Show("ERROR - Invalid Data - Page Number Increment", "ezBates", MessageBoxButtons.OK, _
                        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                        MessageBoxOptions.DefaultDesktopOnly)
            ' Clearing ContinueFlag skips every remaining step, because the rest of the handler
            ' sits inside the test below.
            ContinueFlag = False
        End Try
        ' The number path is taken whenever CInt succeeded. The letter path is taken only when the
        ' entry was not a number but did start with a letter.
        If ContinueFlag = True Then
            'if beginning page is not a letter
            If ValidBeginningNumberFlag = True Then
                'read number in ending page number and test for valid number
                Try
                    ' In the number path the ending entry must also be a number. A letter here is
                    ' reported as invalid rather than being accepted.
                    EndingPageNumber = CInt(MaskedTextBoxEndingPageNumber.Text)
                Catch ex As Exception
                    MessageBox.Show("ERROR - Invalid Data - Ending Page Number", "ezBates", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                MessageBoxOptions.DefaultDesktopOnly)
                    ContinueFlag = False
                End Try
                If ContinueFlag = True Then
                    ' When the two numbers are equal, IncreaseNumberFlag is left as it was. The
                    ' single-page branch further down relies on that kept value to know which way
                    ' to step after printing.
                    If EndingPageNumber > BeginningPageNumber Then
                        IncreaseNumberFlag = True
                    ElseIf EndingPageNumber < BeginningPageNumber Then
                        IncreaseNumberFlag = False
                    End If
                    'if labels then print numbers to printer and return
                    If RadioButtonLabels1.Checked = True Then
                        ' The inches text is saved because, once the label form closes, the first
                        ' two characters of this same box are read as the starting label number.
                        ' The saved text is put back afterwards whether the user chose OK or not.
                        InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                        FormSmallLabelsNumberedAcross.ShowDialog()
                        If FormSmallLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' Small-label layout: 80 labels per page in 4 columns, using the pixel
                            ' sizes and spacing below. Only the across layouts leave LabelRows
                            ' unchanged, because their position math uses columns alone.
                            LabelsPerPage = 80
                            LabelHeightInPixels = 50
                            LabelWidthInPixels = 175
                            LabelColumns = 4
                            LabelsSpaceBetween = 25
                            TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                            TempString2 = Trim(TempString)
                            ' Strings.Left takes at most two characters, so a label number of at
                            ' most 99 is read. The value must convert to an integer or CInt
                            ' throws.
                            LabelNumber = CInt(TempString2)
                            ' Labels are numbered left to right and then down. For example, label
                            ' 7 with 4 columns gives row 1 + 6\4 = 2 and column 7 - 1*4 = 3.
                            LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                            LabelColumnNumber = LabelNumber - (LabelRowNumber - 1) * LabelColumns
                            ' All layout fields are assigned before the dialog opens, so they are
                            ' in place by the time Print starts the page events.
                            PrintDialog1.Document = PrintDocument4
                            Dim result As DialogResult = PrintDialog1.ShowDialog()
                            ' Only call print method if user clicks the Print button 
                            If (result = DialogResult.OK) Then
                                PrintDocument4.Print()
                            End If
                        End If
                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                        ' Str puts a leading space before a non-negative number, which Trim
                        ' removes. The value written back lets the label form show the current
                        ' label number the next time it opens.
                        TempString = Str(LabelNumber)
                        FormSmallLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)
                    ElseIf RadioButtonLabels2.Checked = True Then
                        InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                        ' Same sequence as the across case, but for labels that are numbered down
                        ' each column first.
                        FormSmallLabelsNumberedDown.ShowDialog()
                        If FormSmallLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then
                            LabelsPerPage = 80
                            LabelHeightInPixels = 50
                            LabelWidthInPixels = 175
                            LabelColumns = 4
                            LabelRows = 20
                            LabelsSpaceBetween = 25
                            TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                            TempString2 = Trim(TempString)
                            LabelNumber = CInt(TempString2)
                            ' Labels run down a column of 20 before moving to the next column. For
                            ' example, label 25 gives column 1 + 24\20 = 2 and row 25 - 20 = 5.
                            LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                            LabelRowNumber = LabelNumber - (LabelColumnNumber - 1) * LabelRows
                            PrintDialog1.Document = PrintDocument10
                            Dim result As DialogResult = PrintDialog1.ShowDialog()
                            ' Only call print method if user clicks the Print button 
                            If (result = DialogResult.OK) Then
                                PrintDocument10.Print()
                            End If
                        End If
                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                        TempString = Str(LabelNumber)
                        FormSmallLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)
                    ElseIf RadioButtonLabels3.Checked = True Then
                        InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                        FormLargeLabelsNumberedAcross.ShowDialog()
                        If FormLargeLabelsNumberedAcross.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' Large-label layout: 30 labels per page in 3 columns. It is printed
                            ' through the same document as the small across layout, and only the
                            ' sizes differ.
                            LabelsPerPage = 30
                            LabelHeightInPixels = 100
                            LabelWidthInPixels = 265
                            LabelColumns = 3
                            LabelsSpaceBetween = 10
                            TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                            TempString2 = Trim(TempString)
                            LabelNumber = CInt(TempString2)
                            LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                            LabelColumnNumber = LabelNumber - (LabelRowNumber - 1) * LabelColumns
                            PrintDialog1.Document = PrintDocument4
                            Dim result As DialogResult = PrintDialog1.ShowDialog()
                            ' Only call print method if user clicks the Print button 
                            If (result = DialogResult.OK) Then
                                PrintDocument4.Print()
                            End If
                        End If
                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)
                    ElseIf RadioButtonLabels4.Checked = True Then
                        InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                        FormLargeLabelsNumberedDown.ShowDialog()
                        If FormLargeLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' Large labels numbered down use 10 rows of 3 columns. For example,
                            ' label 14 gives column 1 + 13\10 = 2 and row 14 - 10 = 4.
                            LabelsPerPage = 30
                            LabelHeightInPixels = 100
                            LabelWidthInPixels = 265
                            LabelColumns = 3
                            LabelRows = 10
                            LabelsSpaceBetween = 10
                            TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                            TempString2 = Trim(TempString)
                            LabelNumber = CInt(TempString2)
                            LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                            LabelRowNumber = LabelNumber - (LabelColumnNumber - 1) * LabelRows
                            PrintDialog1.Document = PrintDocument10
                            Dim result As DialogResult = PrintDialog1.ShowDialog()
                            ' Only call print method if user clicks the Print button 
                            If (result = DialogResult.OK) Then
                                PrintDocument10.Print()
                            End If
                        End If
                        MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                        TempString = Str(LabelNumber)
                        FormLargeLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)
                    Else
                        'if inches from the top is not a valid number then warn and abort
                        Try
                            ' This both validates the inches box and sets the vertical position,
                            ' at 100 units per inch less 20. For example, 1.5 inches gives 150 -
                            ' 20 = 130.
                            Drawpoint.Y = 100.0 * CSng(MaskedTextBoxInchesFromTop.Text) - 20.0
                        Catch ex As Exception
                            MessageBox.Show("ERROR - Invalid Data - Inches From Top", "ezBates", MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                        MessageBoxOptions.DefaultDesktopOnly)
                            ContinueFlag = False
                        End Try
                        If ContinueFlag = True Then
                            'if beginning page and ending page are equal then
                            'set document to PrintDocument1
                            If BeginningPageNumber = EndingPageNumber Then
                                ' Equal beginning and ending values print exactly one page through
                                ' PrintDocument1. The counter is then stepped here in the click
                                ' handler rather than in the page handler.
                                PrintDialog1.Document = PrintDocument1

                                Dim result As DialogResult = PrintDialog1.ShowDialog()
                                ' Only call print method if user clicks the Print button 

                                If (result = DialogResult.OK) Then
                                    ' The page handler draws OutputString as it finds it, so
                                    ' SetOutputString must run before Print.
                                    SetOutputString()
                                    PrintDocument1.Print()
                                    ' The counter bounces between 1 and 999999, and a step that
                                    ' would pass either one stops on it. For example, with
                                    ' increment 1 at 999999, the direction reverses and the next
                                    ' value is 999998.
                                    If IncreaseNumberFlag = True Then
                                        If BeginningPageNumber < 999999 Then
                                            BeginningPageNumber += PageNumberIncrement
                                        Else
                                            IncreaseNumberFlag = False
                                            BeginningPageNumber -= PageNumberIncrement
                                        End If
                                    Else
                                        If BeginningPageNumber > 1 Then
                                            BeginningPageNumber -= PageNumberIncrement
                                        Else
                                            IncreaseNumberFlag = True
                                            BeginningPageNumber += PageNumberIncrement
                                        End If
                                    End If
                                    ' These clamps cover steps larger than 1. For example, 999995
                                    ' increasing by 10 reaches 1000005 and is held at 999999.
                                    If BeginningPageNumber > 999999 Then BeginningPageNumber = 999999
                                    If BeginningPageNumber < 1 Then BeginningPageNumber = 1
                                    TempString = Str(BeginningPageNumber)
                                    TempString2 = Trim(TempString)
                                    MaskedTextBoxBeginningPageNumber.Text = TempString2
                                    ' Both boxes get the same new value, so the next click again
                                    ' finds the two equal and prints a single page.
                                    MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                                End If
                            ElseIf EndingPageNumber > BeginningPageNumber Then
                                'if beginning page number is less than ending page number
                                'set document to printdocument2
                                PrintDialog1.Document = PrintDocument2

                                Dim result As DialogResult = PrintDialog1.ShowDialog()
                                ' Only call print method if user clicks the Print button 

                                If (result = DialogResult.OK) Then
                                    ' This first call only prepares the first page, because the
                                    ' page handler calls SetOutputString again on every page.
                                    SetOutputString()
                                    PrintDocument2.Print()
                                End If
                            Else
                                'message printing present page number
                                'set document to printdocument5
                                PrintDialog1.Document = PrintDocument5

                                Dim result As DialogResult = PrintDialog1.ShowDialog()
                                ' Only call print method if user clicks the Print button 

                                If (result = DialogResult.OK) Then
                                    SetOutputString()
                                    PrintDocument5.Print()
                                End If
                            End If
                        End If
                    End If
                End If
            Else
                'if beginning page is a letter then
                'read ending page number and test for valid letter
                Try
                    ' As with the beginning entry, an empty box makes Asc throw, so the entry is
                    ' marked invalid.
                    EndingPageLetterAsInteger = Asc(MaskedTextBoxEndingPageNumber.Text)
                Catch ex As Exception
                    ValidEndingLetterFlag = False
                End Try
                If ValidEndingLetterFlag = True Then
                    Select Case EndingPageLetterAsInteger
                        Case 65 To 90
                            ValidEndingLetterFlag = True
                        Case 97 To 122
                            ValidEndingLetterFlag = True
                        Case Else
                            ValidEndingLetterFlag = False
                    End Select
                End If
                ' Unlike the beginning check, there is no numeric fallback here. A digit in the
                ' ending box is rejected when the beginning box holds a letter.
                If ValidEndingLetterFlag = False Then
                    MessageBox.Show("ERROR - Invalid Data - Ending Page Letter", "ezBates", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                MessageBoxOptions.DefaultDesktopOnly)
                    Exit Sub
                End If
                'if beginning letter and ending letter are not same case then
                'make beginning and ending letters the same case before proceeding
                If BeginningPageLetterAsInteger <= 90 Then
                    If EndingPageLetterAsInteger >= 97 Then
                        EndingPageLetterAsInteger -= 32
                        MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                    End If
                Else
                    If BeginningPageLetterAsInteger >= 97 Then
                        If EndingPageLetterAsInteger <= 90 Then
                            EndingPageLetterAsInteger += 32
                            MaskedTextBoxEndingPageNumber.Text = Chr(EndingPageLetterAsInteger)
                        End If
                    End If
                End If
                ' As in the number path, equal letters leave the previous direction unchanged for
                ' the single-page stepping below.
                If EndingPageLetterAsInteger < BeginningPageLetterAsInteger Then
                    IncreaseNumberFlag = False
                ElseIf EndingPageLetterAsInteger <> BeginningPageLetterAsInteger Then
                    IncreaseNumberFlag = True
                End If
                'if labels then print numbers to printer and return
                If RadioButtonLabels1.Checked = True Then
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
                        LabelNumber = CInt(TempString2)
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - (LabelRowNumber - 1) * LabelColumns
                        ' Letter labels use their own documents: PrintDocument11 for the across
                        ' layouts and PrintDocument9 for the down layouts, in both small and large
                        ' sizes.
                        PrintDialog1.Document = PrintDocument11
                        Dim result As DialogResult = PrintDialog1.ShowDialog()
                        ' Only call print method if user clicks the Print button 
                        If (result = DialogResult.OK) Then
                            PrintDocument11.Print()
                        End If
                    End If
                    MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                    TempString = Str(LabelNumber)
                    FormSmallLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)
                ElseIf RadioButtonLabels2.Checked = True Then
                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormSmallLabelsNumberedDown.ShowDialog()
                    If FormSmallLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then
                        LabelsPerPage = 80
                        LabelHeightInPixels = 50
                        LabelWidthInPixels = 175
                        LabelColumns = 4
                        LabelRows = 20
                        LabelsSpaceBetween = 25
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = CInt(TempString2)
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - (LabelColumnNumber - 1) * LabelRows
                        ' The small and large down layouts share PrintDocument9 and differ only in
                        ' the geometry fields set above.
                        PrintDialog1.Document = PrintDocument9
                        Dim result As DialogResult = PrintDialog1.ShowDialog()
                        ' Only call print method if user clicks the Print button 
                        If (result = DialogResult.OK) Then
                            PrintDocument9.Print()
                        End If
                    End If
                    MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                    TempString = Str(LabelNumber)
                    FormSmallLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)
                ElseIf RadioButtonLabels3.Checked = True Then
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
                        LabelNumber = CInt(TempString2)
                        LabelRowNumber = 1 + (LabelNumber - 1) \ LabelColumns
                        LabelColumnNumber = LabelNumber - (LabelRowNumber - 1) * LabelColumns
                        PrintDialog1.Document = PrintDocument11
                        Dim result As DialogResult = PrintDialog1.ShowDialog()
                        ' Only call print method if user clicks the Print button 
                        If (result = DialogResult.OK) Then
                            PrintDocument11.Print()
                        End If
                    End If
                    MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                    TempString = Str(LabelNumber)
                    FormLargeLabelsNumberedAcross.MaskedTextBox1.Text = Trim(TempString)
                ElseIf RadioButtonLabels4.Checked = True Then
                    InchesFromTopAsString = MaskedTextBoxInchesFromTop.Text
                    FormLargeLabelsNumberedDown.ShowDialog()
                    If FormLargeLabelsNumberedDown.DialogResult = Windows.Forms.DialogResult.OK Then
                        LabelsPerPage = 30
                        LabelHeightInPixels = 100
                        LabelWidthInPixels = 265
                        LabelColumns = 3
                        LabelRows = 10
                        LabelsSpaceBetween = 10
                        TempString = Strings.Left(MaskedTextBoxInchesFromTop.Text, 2)
                        TempString2 = Trim(TempString)
                        LabelNumber = CInt(TempString2)
                        LabelColumnNumber = 1 + (LabelNumber - 1) \ LabelRows
                        LabelRowNumber = LabelNumber - (LabelColumnNumber - 1) * LabelRows
                        PrintDialog1.Document = PrintDocument9
                        Dim result As DialogResult = PrintDialog1.ShowDialog()
                        ' Only call print method if user clicks the Print button 
                        If (result = DialogResult.OK) Then
                            PrintDocument9.Print()
                        End If
                    End If
                    MaskedTextBoxInchesFromTop.Text = InchesFromTopAsString
                    TempString = Str(LabelNumber)
                    FormLargeLabelsNumberedDown.MaskedTextBox1.Text = Trim(TempString)
                ElseIf Not IsNumeric(MaskedTextBoxInchesFromTop.Text) Then
                    'if inches from the top is not a valid number then warn and abort
                    MessageBox.Show("ERROR - Invalid Data - Inches From Top", "ezBates", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, _
                                MessageBoxOptions.DefaultDesktopOnly)
                ElseIf BeginningPageLetterAsInteger = EndingPageLetterAsInteger Then
                    'if beginning page and ending page are equal then
                    'set document to PrintDocument1
                    PrintDialog1.Document = PrintDocument1

                    Dim result As DialogResult = PrintDialog1.ShowDialog()
                    ' Only call print method if user clicks the Print button 

                    If (result = DialogResult.OK) Then
                        ' This prepares OutputString for a letter before the page handler draws
                        ' it.
                        SetOutputStringLetters()
                        PrintDocument1.Print()
                        ' The letter bounces within its own case range, and a step that would
                        ' leave it stops on the first or last letter. For example, "Z" while
                        ' increasing reverses direction and gives "Y".
                        Select Case BeginningPageLetterAsInteger
                            Case 65 To 90
                                If IncreaseNumberFlag = True Then
                                    If BeginningPageLetterAsInteger < 90 Then
                                        BeginningPageLetterAsInteger += PageNumberIncrement
                                    Else
                                        IncreaseNumberFlag = False
                                        BeginningPageLetterAsInteger -= PageNumberIncrement
                                    End If
                                Else
                                    If BeginningPageLetterAsInteger > 65 Then
                                        BeginningPageLetterAsInteger -= PageNumberIncrement
                                    Else
                                        IncreaseNumberFlag = True
                                        BeginningPageLetterAsInteger += PageNumberIncrement
                                    End If
                                End If
                                ' The clamps hold a large step at the edge of the range. For
                                ' example, "Y" (89) increasing by 3 reaches 92 and is held at 90,
                                ' "Z".
                                If BeginningPageLetterAsInteger > 90 Then BeginningPageLetterAsInteger = 90
                                If BeginningPageLetterAsInteger < 65 Then BeginningPageLetterAsInteger = 65
                            Case 97 To 122
                                If IncreaseNumberFlag = True Then
                                    If BeginningPageLetterAsInteger < 122 Then
                                        BeginningPageLetterAsInteger += PageNumberIncrement
                                    Else
                                        IncreaseNumberFlag = False
                                        BeginningPageLetterAsInteger -= PageNumberIncrement
                                    End If
                                Else
                                    If BeginningPageLetterAsInteger > 97 Then
                                        BeginningPageLetterAsInteger -= PageNumberIncrement
                                    Else
                                        IncreaseNumberFlag = True
                                        BeginningPageLetterAsInteger += PageNumberIncrement
                                    End If
                                End If
                                If BeginningPageLetterAsInteger > 122 Then BeginningPageLetterAsInteger = 122
                                If BeginningPageLetterAsInteger < 97 Then BeginningPageLetterAsInteger = 97
                        End Select
                        ' Chr turns the stepped code back into a letter. Both boxes get that
                        ' letter so the next click stays in single-page mode.
                        MaskedTextBoxBeginningPageNumber.Text = Chr(BeginningPageLetterAsInteger)
                        MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
                    End If
                ElseIf BeginningPageLetterAsInteger < EndingPageLetterAsInteger Then
                    'if beginning page number is less than ending page number
                    'set document to printdocument7
                    PrintDialog1.Document = PrintDocument7

                    Dim result As DialogResult = PrintDialog1.ShowDialog()
                    ' Only call print method if user clicks the Print button 

                    If (result = DialogResult.OK) Then
                        SetOutputStringLetters()
                        PrintDocument7.Print()
                    End If
                Else
                    'message printing present page number
                    'set document to printdocument8
                    PrintDialog1.Document = PrintDocument8

                    Dim result As DialogResult = PrintDialog1.ShowDialog()
                    ' Only call print method if user clicks the Print button 

                    If (result = DialogResult.OK) Then
                        SetOutputStringLetters()
                        PrintDocument8.Print()
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Draws one page holding OutputString. It does not change the counter, because the click
    ''' handler steps it after Print returns.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Drawing is started with the following brush
        Dim drawBrush As New SolidBrush(Drawbrushcolor)
        ' Height, width and margins are stored in fields before the position is set, so they hold
        ' this page's values.
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        ' TextRenderer.MeasureText measures in pixels against the screen, not the printer. The
        ' width is kept in TextWidth for the location routines.
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width

        ' drawing of the text centered on x-position and on y-position
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' Letters, which the click handlers mark by an entry that is not a number, take the odd or
        ' even position of their character code.
        If ValidBeginningNumberFlag = True Then
            SetLocationNumbersXY()
        Else
            SetLocationLettersXY()
        End If
        e.Graphics.DrawString(OutputString, Drawfont, drawBrush, Drawpoint)
        ' The brush holds a GDI resource and is created anew for each page, so it is disposed once
        ' the text is drawn.
        drawBrush.Dispose()

    End Sub

    ''' <summary>
    ''' Handles ascending numeric ranges one page per event. It draws the current number, adds the
    ''' increment, and asks for another page until the counter passes EndingPageNumber. For example,
    ''' beginning 5, ending 8 and increment 2 prints 5 and 7, then stops at 9, leaving 9 in both
    ''' boxes.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        ' Drawing is done with the following brush
        Dim drawBrush As New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' The number changes on every page, so OutputString is rebuilt before measuring and
        ' drawing.
        SetOutputString()
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width

        ' drawing of the text centered on x-position and on y-position
        SetLocationNumbersXY()
        e.Graphics.DrawString(OutputString, Drawfont, drawBrush, Drawpoint)

        ' The counter advances only after drawing, so the first page shows the beginning number
        ' itself.
        BeginningPageNumber += (PageNumberIncrement)
        TempString = Str(BeginningPageNumber)
        BeginningPageNumberAsString = Trim(TempString)
        ' The box is updated on every page, so it shows the next number to print even if the job
        ' ends early.
        MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString

        If BeginningPageNumber > EndingPageNumber Then
            ' Past 999999 only the box is set back to 999999 and the direction turned to
            ' descending. The BeginningPageNumber field itself keeps the larger value.
            If BeginningPageNumber > 999999 Then
                MaskedTextBoxBeginningPageNumber.Text = "999999"
                IncreaseNumberFlag = False
            End If
            e.HasMorePages = False
            ' Copying the beginning box into the ending box leaves the two equal, so the next
            ' click prints a single page starting from the next number.
            MaskedTextBoxEndingPageNumber.Text = MaskedTextBoxBeginningPageNumber.Text
        Else
            e.HasMorePages = True
        End If
        drawBrush.Dispose()
    End Sub

   
    ''' <summary>
    ''' Draws one label in the cell given by LabelRowNumber and LabelColumnNumber, then steps the
    ''' counter and the label position. HasMorePages is never set, so it keeps its default of False
    ''' and each Print call produces one label.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage

        'sets up brush
        Dim drawBrush As New SolidBrush(Drawbrushcolor)
        FontHeightPrinter = Drawfont.GetHeight(e.Graphics)
        TextSize = TextRenderer.MeasureText(OutputString, Drawfont)
        TextWidth = TextSize.Width
        LeftMargin = CInt(e.PageSettings.HardMarginX)
        TopMargin = CInt(e.PageSettings.HardMarginY)
        ' The text is centred in its cell: spacing to the left of each column, plus the earlier
        ' columns' widths, plus half the spare width, less the margin. For example, column 3 with
        ' spacing 25, width 175, text width 75 and margin 0 gives 75 + 350 + 50 = 475.
        Drawpoint.X = LabelColumnNumber * LabelsSpaceBetween + (LabelColumnNumber - 1) * LabelWidthInPixels + (LabelWidthInPixels - TextWidth) / 2 - LeftMargin
        ' The text is centred vertically under a 50-unit top offset. For example, row 2 with
        ' height 50, font height 20 and margin 0 gives 50 + 50 + 25 - 10 = 115.
        Drawpoint.Y = 50 + (LabelRowNumber - 1) * LabelHeightInPixels + LabelHeightInPixels / 2 - FontHeightPrinter / 2 - TopMargin
        e.Graphics.DrawString(OutputString, Drawfont, drawBrush, Drawpoint)

        ' The counter moves in the stored direction and is held within 1 to 999999.
        ' EndingPageNumber is pulled along whenever the counter passes it, so the ending box never
        ' falls behind the beginning box in the direction of travel.
        If IncreaseNumberFlag = True Then
            BeginningPageNumber += (PageNumberIncrement)
            If BeginningPageNumber > 999999 Then
                BeginningPageNumber = 999999
            End If
            If BeginningPageNumber > EndingPageNumber Then
                EndingPageNumber = BeginningPageNumber
            End If
        Else
            BeginningPageNumber -= (PageNumberIncrement)
            If BeginningPageNumber < 1 Then
                BeginningPageNumber = 1
            End If
            If EndingPageNumber > BeginningPageNumber Then
                EndingPageNumber = BeginningPageNumber
            End If
        End If


        ' The next label position wraps to 1 after the last label on the sheet. For example, with
        ' 80 labels per page, label 80 is followed by label 1.
        LabelNumber += 1
        If LabelNumber > LabelsPerPage Then
            LabelNumber = 1
        End If
        ' Both boxes are refreshed from the fields, with Trim removing the leading space that Str
        ' adds, so the form shows where the next label run will start.
        TempString = Str(BeginningPageNumber)
        BeginningPageNumberAsString = Trim(TempString)
        MaskedTextBoxBeginningPageNumber.Text = BeginningPageNumberAsString
        TempString = Str(EndingPageNumber)
        EndingPageNumberAsString = Trim(TempString)
        MaskedTextBoxEndingPageNumber.Text = EndingPageNumberAsString
        drawBrush.Dispose()

    End Sub

 
End Class
