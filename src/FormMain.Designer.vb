Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.LabelBeginningPageNumber = New System.Windows.Forms.Label()
        Me.LabelEndingPageNumber = New System.Windows.Forms.Label()
        Me.LabelTextToPrecedePageNumber = New System.Windows.Forms.Label()
        Me.ButtonPrintNext = New System.Windows.Forms.Button()
        Me.ButtonPrintAll = New System.Windows.Forms.Button()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ButtonSelectFont = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MaskedTextBoxBeginningPageNumber = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBoxEndingPageNumber = New System.Windows.Forms.MaskedTextBox()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.LabelInchesFromTop = New System.Windows.Forms.Label()
        Me.GroupBoxVerticalPosition = New System.Windows.Forms.GroupBox()
        Me.MaskedTextBoxInchesFromTop = New System.Windows.Forms.MaskedTextBox()
        Me.CheckBoxLeadingZeros = New System.Windows.Forms.CheckBox()
        Me.GroupBoxPaperSize = New System.Windows.Forms.GroupBox()
        Me.RadioButtonLabels3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLabels1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLabels4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLabels2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPaperSize2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPaperSize1 = New System.Windows.Forms.RadioButton()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EzBatesHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutEzBAtesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PrintDocument5 = New System.Drawing.Printing.PrintDocument()
        Me.TextBoxTextToPrecedePageNumber = New System.Windows.Forms.TextBox()
        Me.LabelPageNumberIncrement = New System.Windows.Forms.Label()
        Me.MaskedTextBoxPageNumberIncrement = New System.Windows.Forms.MaskedTextBox()
        Me.PrintDocument6 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument7 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument8 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument9 = New System.Drawing.Printing.PrintDocument()
        Me.LabelTextToFollowPageNumber = New System.Windows.Forms.Label()
        Me.TextBoxTextToFollowPageNumber = New System.Windows.Forms.TextBox()
        Me.GroupBoxHPOdd = New System.Windows.Forms.GroupBox()
        Me.RadioButtonLeftEdgeOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRightEdgeOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLeftMarginOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRightMarginOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMidRightOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMidLeftOdd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCenterOdd = New System.Windows.Forms.RadioButton()
        Me.GroupBoxHPEven = New System.Windows.Forms.GroupBox()
        Me.RadioButtonLeftEdgeEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRightEdgeEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRightMarginEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMidRightEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCenterEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMidLeftEven = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLeftMarginEven = New System.Windows.Forms.RadioButton()
        Me.ComboBoxNumberFieldDigits = New System.Windows.Forms.ComboBox()
        Me.LabelDigitNumberField = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PrintDocument10 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument11 = New System.Drawing.Printing.PrintDocument()
        Me.GroupBoxVerticalPosition.SuspendLayout
        Me.GroupBoxPaperSize.SuspendLayout
        Me.MenuStrip1.SuspendLayout
        Me.GroupBoxHPOdd.SuspendLayout
        Me.GroupBoxHPEven.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.SuspendLayout
        '
        'LabelBeginningPageNumber
        '
        Me.LabelBeginningPageNumber.AutoSize = true
        Me.LabelBeginningPageNumber.Location = New System.Drawing.Point(16, 55)
        Me.LabelBeginningPageNumber.Name = "LabelBeginningPageNumber"
        Me.LabelBeginningPageNumber.Size = New System.Drawing.Size(166, 13)
        Me.LabelBeginningPageNumber.TabIndex = 13
        Me.LabelBeginningPageNumber.Text = "Beginning Page Number Or Letter"
        '
        'LabelEndingPageNumber
        '
        Me.LabelEndingPageNumber.AutoSize = true
        Me.LabelEndingPageNumber.Location = New System.Drawing.Point(18, 83)
        Me.LabelEndingPageNumber.Name = "LabelEndingPageNumber"
        Me.LabelEndingPageNumber.Size = New System.Drawing.Size(152, 13)
        Me.LabelEndingPageNumber.TabIndex = 14
        Me.LabelEndingPageNumber.Text = "Ending Page Number Or Letter"
        '
        'LabelTextToPrecedePageNumber
        '
        Me.LabelTextToPrecedePageNumber.AutoSize = true
        Me.LabelTextToPrecedePageNumber.Location = New System.Drawing.Point(16, 139)
        Me.LabelTextToPrecedePageNumber.Name = "LabelTextToPrecedePageNumber"
        Me.LabelTextToPrecedePageNumber.Size = New System.Drawing.Size(159, 13)
        Me.LabelTextToPrecedePageNumber.TabIndex = 16
        Me.LabelTextToPrecedePageNumber.Text = "Text To Precede Number/Letter"
        '
        'ButtonPrintNext
        '
        Me.ButtonPrintNext.Location = New System.Drawing.Point(21, 469)
        Me.ButtonPrintNext.Name = "ButtonPrintNext"
        Me.ButtonPrintNext.Size = New System.Drawing.Size(93, 23)
        Me.ButtonPrintNext.TabIndex = 12
        Me.ButtonPrintNext.Text = "Print Next"
        Me.ButtonPrintNext.UseVisualStyleBackColor = true
        '
        'ButtonPrintAll
        '
        Me.ButtonPrintAll.Location = New System.Drawing.Point(302, 469)
        Me.ButtonPrintAll.Name = "ButtonPrintAll"
        Me.ButtonPrintAll.Size = New System.Drawing.Size(97, 23)
        Me.ButtonPrintAll.TabIndex = 13
        Me.ButtonPrintAll.Text = "Print All"
        Me.ButtonPrintAll.UseVisualStyleBackColor = true
        '
        'ButtonExit
        '
        Me.ButtonExit.Location = New System.Drawing.Point(580, 469)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(85, 23)
        Me.ButtonExit.TabIndex = 14
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = true
        '
        'FontDialog1
        '
        Me.FontDialog1.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.FontDialog1.ShowColor = true
        '
        'ButtonSelectFont
        '
        Me.ButtonSelectFont.Location = New System.Drawing.Point(378, 50)
        Me.ButtonSelectFont.Name = "ButtonSelectFont"
        Me.ButtonSelectFont.Size = New System.Drawing.Size(86, 23)
        Me.ButtonSelectFont.TabIndex = 8
        Me.ButtonSelectFont.Text = "Change Font"
        Me.ButtonSelectFont.UseVisualStyleBackColor = true
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = true
        '
        'PrintDocument1
        '
        '
        'MaskedTextBoxBeginningPageNumber
        '
        Me.HelpProvider1.SetHelpKeyword(Me.MaskedTextBoxBeginningPageNumber, "")
        Me.MaskedTextBoxBeginningPageNumber.Location = New System.Drawing.Point(186, 50)
        Me.MaskedTextBoxBeginningPageNumber.Mask = "AAAAAA"
        Me.MaskedTextBoxBeginningPageNumber.Name = "MaskedTextBoxBeginningPageNumber"
        Me.HelpProvider1.SetShowHelp(Me.MaskedTextBoxBeginningPageNumber, true)
        Me.MaskedTextBoxBeginningPageNumber.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBoxBeginningPageNumber.TabIndex = 0
        Me.MaskedTextBoxBeginningPageNumber.Text = "1"
        '
        'MaskedTextBoxEndingPageNumber
        '
        Me.HelpProvider1.SetHelpKeyword(Me.MaskedTextBoxEndingPageNumber, "")
        Me.MaskedTextBoxEndingPageNumber.Location = New System.Drawing.Point(186, 80)
        Me.MaskedTextBoxEndingPageNumber.Mask = "AAAAAA"
        Me.MaskedTextBoxEndingPageNumber.Name = "MaskedTextBoxEndingPageNumber"
        Me.HelpProvider1.SetShowHelp(Me.MaskedTextBoxEndingPageNumber, true)
        Me.MaskedTextBoxEndingPageNumber.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBoxEndingPageNumber.TabIndex = 1
        Me.MaskedTextBoxEndingPageNumber.Text = "1"
        '
        'PrintDocument2
        '
        '
        'LabelInchesFromTop
        '
        Me.LabelInchesFromTop.AutoSize = true
        Me.LabelInchesFromTop.Location = New System.Drawing.Point(57, 28)
        Me.LabelInchesFromTop.Name = "LabelInchesFromTop"
        Me.LabelInchesFromTop.Size = New System.Drawing.Size(190, 13)
        Me.LabelInchesFromTop.TabIndex = 9
        Me.LabelInchesFromTop.Text = "Inches From Top (Min=0.2 Max=10.60)"
        '
        'GroupBoxVerticalPosition
        '
        Me.GroupBoxVerticalPosition.Controls.Add(Me.MaskedTextBoxInchesFromTop)
        Me.GroupBoxVerticalPosition.Controls.Add(Me.LabelInchesFromTop)
        Me.GroupBoxVerticalPosition.Location = New System.Drawing.Point(380, 364)
        Me.GroupBoxVerticalPosition.Name = "GroupBoxVerticalPosition"
        Me.GroupBoxVerticalPosition.Size = New System.Drawing.Size(285, 73)
        Me.GroupBoxVerticalPosition.TabIndex = 11
        Me.GroupBoxVerticalPosition.TabStop = false
        Me.GroupBoxVerticalPosition.Text = "Vertical Position"
        '
        'MaskedTextBoxInchesFromTop
        '
        Me.MaskedTextBoxInchesFromTop.Location = New System.Drawing.Point(13, 25)
        Me.MaskedTextBoxInchesFromTop.Mask = "00.00"
        Me.MaskedTextBoxInchesFromTop.Name = "MaskedTextBoxInchesFromTop"
        Me.MaskedTextBoxInchesFromTop.Size = New System.Drawing.Size(38, 20)
        Me.MaskedTextBoxInchesFromTop.TabIndex = 15
        Me.MaskedTextBoxInchesFromTop.Text = "1060"
        '
        'CheckBoxLeadingZeros
        '
        Me.CheckBoxLeadingZeros.AutoSize = true
        Me.CheckBoxLeadingZeros.Location = New System.Drawing.Point(8, 15)
        Me.CheckBoxLeadingZeros.Name = "CheckBoxLeadingZeros"
        Me.CheckBoxLeadingZeros.Size = New System.Drawing.Size(138, 17)
        Me.CheckBoxLeadingZeros.TabIndex = 5
        Me.CheckBoxLeadingZeros.Text = "Insert Leading Zeros In "
        Me.CheckBoxLeadingZeros.UseVisualStyleBackColor = true
        '
        'GroupBoxPaperSize
        '
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonLabels3)
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonLabels1)
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonLabels4)
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonLabels2)
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonPaperSize2)
        Me.GroupBoxPaperSize.Controls.Add(Me.RadioButtonPaperSize1)
        Me.GroupBoxPaperSize.Location = New System.Drawing.Point(19, 270)
        Me.GroupBoxPaperSize.Name = "GroupBoxPaperSize"
        Me.GroupBoxPaperSize.Size = New System.Drawing.Size(313, 167)
        Me.GroupBoxPaperSize.TabIndex = 7
        Me.GroupBoxPaperSize.TabStop = false
        Me.GroupBoxPaperSize.Text = "Paper Or Label Size"
        '
        'RadioButtonLabels3
        '
        Me.RadioButtonLabels3.AutoSize = true
        Me.RadioButtonLabels3.Location = New System.Drawing.Point(8, 117)
        Me.RadioButtonLabels3.Name = "RadioButtonLabels3"
        Me.RadioButtonLabels3.Size = New System.Drawing.Size(153, 14)
        Me.RadioButtonLabels3.TabIndex = 23
        Me.RadioButtonLabels3.TabStop = true
        Me.RadioButtonLabels3.Text = "Labels -- 1 x 2-5/8,  Numbered Across"
        Me.RadioButtonLabels3.UseVisualStyleBackColor = true
        '
        'RadioButtonLabels1
        '
        Me.RadioButtonLabels1.AutoSize = true
        Me.RadioButtonLabels1.Location = New System.Drawing.Point(8, 71)
        Me.RadioButtonLabels1.Name = "RadioButtonLabels1"
        Me.RadioButtonLabels1.Size = New System.Drawing.Size(164, 14)
        Me.RadioButtonLabels1.TabIndex = 22
        Me.RadioButtonLabels1.TabStop = true
        Me.RadioButtonLabels1.Text = "Labels -- 1/2  x 1-3/4,  Numbered Across"
        Me.RadioButtonLabels1.UseVisualStyleBackColor = true
        '
        'RadioButtonLabels4
        '
        Me.RadioButtonLabels4.AutoSize = true
        Me.RadioButtonLabels4.Location = New System.Drawing.Point(8, 140)
        Me.RadioButtonLabels4.Name = "RadioButtonLabels4"
        Me.RadioButtonLabels4.Size = New System.Drawing.Size(150, 14)
        Me.RadioButtonLabels4.TabIndex = 21
        Me.RadioButtonLabels4.TabStop = true
        Me.RadioButtonLabels4.Text = "Labels -- 1 x 2-5/8,  Numbered Down"
        Me.RadioButtonLabels4.UseVisualStyleBackColor = true
        '
        'RadioButtonLabels2
        '
        Me.RadioButtonLabels2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.RadioButtonLabels2.AutoSize = true
        Me.RadioButtonLabels2.Location = New System.Drawing.Point(8, 94)
        Me.RadioButtonLabels2.Name = "RadioButtonLabels2"
        Me.RadioButtonLabels2.Size = New System.Drawing.Size(160, 14)
        Me.RadioButtonLabels2.TabIndex = 20
        Me.RadioButtonLabels2.TabStop = true
        Me.RadioButtonLabels2.Text = "Labels -- 1/2  x 1-3/4,  Numbered Down"
        Me.RadioButtonLabels2.UseVisualStyleBackColor = true
        '
        'RadioButtonPaperSize2
        '
        Me.RadioButtonPaperSize2.AutoSize = true
        Me.RadioButtonPaperSize2.Location = New System.Drawing.Point(7, 48)
        Me.RadioButtonPaperSize2.Name = "RadioButtonPaperSize2"
        Me.RadioButtonPaperSize2.Size = New System.Drawing.Size(58, 14)
        Me.RadioButtonPaperSize2.TabIndex = 6
        Me.RadioButtonPaperSize2.Text = "8-1/2  x 14"
        Me.RadioButtonPaperSize2.UseVisualStyleBackColor = true
        '
        'RadioButtonPaperSize1
        '
        Me.RadioButtonPaperSize1.AutoSize = true
        Me.RadioButtonPaperSize1.Checked = true
        Me.RadioButtonPaperSize1.Location = New System.Drawing.Point(7, 25)
        Me.RadioButtonPaperSize1.Name = "RadioButtonPaperSize1"
        Me.RadioButtonPaperSize1.Size = New System.Drawing.Size(58, 14)
        Me.RadioButtonPaperSize1.TabIndex = 5
        Me.RadioButtonPaperSize1.TabStop = true
        Me.RadioButtonPaperSize1.Text = "8-1/2  x 11"
        Me.RadioButtonPaperSize1.UseVisualStyleBackColor = true
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = true
        Me.LabelCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelCopyright.Location = New System.Drawing.Point(267, 507)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(51, 13)
        Me.LabelCopyright.TabIndex = 19
        Me.LabelCopyright.Text = "Copyright"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(693, 24)
        Me.MenuStrip1.TabIndex = 20
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EzBatesHelpToolStripMenuItem, Me.AboutEzBAtesToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'EzBatesHelpToolStripMenuItem
        '
        Me.EzBatesHelpToolStripMenuItem.Name = "EzBatesHelpToolStripMenuItem"
        Me.EzBatesHelpToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EzBatesHelpToolStripMenuItem.Text = "ezBates help"
        '
        'AboutEzBAtesToolStripMenuItem
        '
        Me.AboutEzBAtesToolStripMenuItem.Name = "AboutEzBAtesToolStripMenuItem"
        Me.AboutEzBAtesToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.AboutEzBAtesToolStripMenuItem.Text = "About ezBAtes"
        '
        'PrintDocument3
        '
        '
        'PrintDocument4
        '
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "ezBatesHelp.htm"
        '
        'PrintDocument5
        '
        '
        'TextBoxTextToPrecedePageNumber
        '
        Me.TextBoxTextToPrecedePageNumber.Location = New System.Drawing.Point(186, 136)
        Me.TextBoxTextToPrecedePageNumber.Name = "TextBoxTextToPrecedePageNumber"
        Me.TextBoxTextToPrecedePageNumber.ReadOnly = true
        Me.TextBoxTextToPrecedePageNumber.Size = New System.Drawing.Size(148, 20)
        Me.TextBoxTextToPrecedePageNumber.TabIndex = 3
        Me.TextBoxTextToPrecedePageNumber.Text = "Demo_"
        '
        'LabelPageNumberIncrement
        '
        Me.LabelPageNumberIncrement.AutoSize = true
        Me.LabelPageNumberIncrement.Location = New System.Drawing.Point(18, 111)
        Me.LabelPageNumberIncrement.Name = "LabelPageNumberIncrement"
        Me.LabelPageNumberIncrement.Size = New System.Drawing.Size(154, 13)
        Me.LabelPageNumberIncrement.TabIndex = 15
        Me.LabelPageNumberIncrement.Text = "Page Number/Letter Increment"
        '
        'MaskedTextBoxPageNumberIncrement
        '
        Me.MaskedTextBoxPageNumberIncrement.Location = New System.Drawing.Point(186, 108)
        Me.MaskedTextBoxPageNumberIncrement.Mask = "000000"
        Me.MaskedTextBoxPageNumberIncrement.Name = "MaskedTextBoxPageNumberIncrement"
        Me.MaskedTextBoxPageNumberIncrement.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBoxPageNumberIncrement.TabIndex = 2
        Me.MaskedTextBoxPageNumberIncrement.Text = "1"
        '
        'PrintDocument6
        '
        '
        'PrintDocument7
        '
        '
        'PrintDocument8
        '
        '
        'PrintDocument9
        '
        '
        'LabelTextToFollowPageNumber
        '
        Me.LabelTextToFollowPageNumber.AutoSize = true
        Me.LabelTextToFollowPageNumber.Location = New System.Drawing.Point(16, 166)
        Me.LabelTextToFollowPageNumber.Name = "LabelTextToFollowPageNumber"
        Me.LabelTextToFollowPageNumber.Size = New System.Drawing.Size(149, 13)
        Me.LabelTextToFollowPageNumber.TabIndex = 17
        Me.LabelTextToFollowPageNumber.Text = "Text To Follow Number/Letter"
        '
        'TextBoxTextToFollowPageNumber
        '
        Me.TextBoxTextToFollowPageNumber.Location = New System.Drawing.Point(186, 163)
        Me.TextBoxTextToFollowPageNumber.Name = "TextBoxTextToFollowPageNumber"
        Me.TextBoxTextToFollowPageNumber.Size = New System.Drawing.Size(148, 20)
        Me.TextBoxTextToFollowPageNumber.TabIndex = 4
        '
        'GroupBoxHPOdd
        '
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonLeftEdgeOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonRightEdgeOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonLeftMarginOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonRightMarginOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonMidRightOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonMidLeftOdd)
        Me.GroupBoxHPOdd.Controls.Add(Me.RadioButtonCenterOdd)
        Me.GroupBoxHPOdd.Location = New System.Drawing.Point(378, 111)
        Me.GroupBoxHPOdd.Name = "GroupBoxHPOdd"
        Me.GroupBoxHPOdd.Size = New System.Drawing.Size(135, 224)
        Me.GroupBoxHPOdd.TabIndex = 9
        Me.GroupBoxHPOdd.TabStop = false
        Me.GroupBoxHPOdd.Text = "GroupBoxHPOdd"
        '
        'RadioButtonLeftEdgeOdd
        '
        Me.RadioButtonLeftEdgeOdd.AutoSize = true
        Me.RadioButtonLeftEdgeOdd.Location = New System.Drawing.Point(5, 39)
        Me.RadioButtonLeftEdgeOdd.Name = "RadioButtonLeftEdgeOdd"
        Me.RadioButtonLeftEdgeOdd.Size = New System.Drawing.Size(53, 14)
        Me.RadioButtonLeftEdgeOdd.TabIndex = 28
        Me.RadioButtonLeftEdgeOdd.TabStop = true
        Me.RadioButtonLeftEdgeOdd.Text = "Left Edge"
        Me.RadioButtonLeftEdgeOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonRightEdgeOdd
        '
        Me.RadioButtonRightEdgeOdd.AutoSize = true
        Me.RadioButtonRightEdgeOdd.Location = New System.Drawing.Point(6, 177)
        Me.RadioButtonRightEdgeOdd.Name = "RadioButtonRightEdgeOdd"
        Me.RadioButtonRightEdgeOdd.Size = New System.Drawing.Size(56, 14)
        Me.RadioButtonRightEdgeOdd.TabIndex = 27
        Me.RadioButtonRightEdgeOdd.TabStop = true
        Me.RadioButtonRightEdgeOdd.Text = "RightEdge"
        Me.RadioButtonRightEdgeOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonLeftMarginOdd
        '
        Me.RadioButtonLeftMarginOdd.AutoSize = true
        Me.RadioButtonLeftMarginOdd.Location = New System.Drawing.Point(5, 62)
        Me.RadioButtonLeftMarginOdd.Name = "RadioButtonLeftMarginOdd"
        Me.RadioButtonLeftMarginOdd.Size = New System.Drawing.Size(58, 14)
        Me.RadioButtonLeftMarginOdd.TabIndex = 22
        Me.RadioButtonLeftMarginOdd.Text = "Left Margin"
        Me.RadioButtonLeftMarginOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonRightMarginOdd
        '
        Me.RadioButtonRightMarginOdd.AutoSize = true
        Me.RadioButtonRightMarginOdd.Checked = true
        Me.RadioButtonRightMarginOdd.Location = New System.Drawing.Point(5, 154)
        Me.RadioButtonRightMarginOdd.Name = "RadioButtonRightMarginOdd"
        Me.RadioButtonRightMarginOdd.Size = New System.Drawing.Size(64, 14)
        Me.RadioButtonRightMarginOdd.TabIndex = 26
        Me.RadioButtonRightMarginOdd.TabStop = true
        Me.RadioButtonRightMarginOdd.Text = "Right Margin"
        Me.RadioButtonRightMarginOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonMidRightOdd
        '
        Me.RadioButtonMidRightOdd.AutoSize = true
        Me.RadioButtonMidRightOdd.Location = New System.Drawing.Point(5, 131)
        Me.RadioButtonMidRightOdd.Name = "RadioButtonMidRightOdd"
        Me.RadioButtonMidRightOdd.Size = New System.Drawing.Size(52, 14)
        Me.RadioButtonMidRightOdd.TabIndex = 25
        Me.RadioButtonMidRightOdd.Text = "Mid Right"
        Me.RadioButtonMidRightOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonMidLeftOdd
        '
        Me.RadioButtonMidLeftOdd.AutoSize = true
        Me.RadioButtonMidLeftOdd.Location = New System.Drawing.Point(5, 85)
        Me.RadioButtonMidLeftOdd.Name = "RadioButtonMidLeftOdd"
        Me.RadioButtonMidLeftOdd.Size = New System.Drawing.Size(47, 14)
        Me.RadioButtonMidLeftOdd.TabIndex = 23
        Me.RadioButtonMidLeftOdd.Text = "Mid Left"
        Me.RadioButtonMidLeftOdd.UseVisualStyleBackColor = true
        '
        'RadioButtonCenterOdd
        '
        Me.RadioButtonCenterOdd.AutoSize = true
        Me.RadioButtonCenterOdd.Location = New System.Drawing.Point(6, 108)
        Me.RadioButtonCenterOdd.Name = "RadioButtonCenterOdd"
        Me.RadioButtonCenterOdd.Size = New System.Drawing.Size(42, 14)
        Me.RadioButtonCenterOdd.TabIndex = 24
        Me.RadioButtonCenterOdd.Text = "Center"
        Me.RadioButtonCenterOdd.UseVisualStyleBackColor = true
        '
        'GroupBoxHPEven
        '
        Me.GroupBoxHPEven.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonLeftEdgeEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonRightEdgeEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonRightMarginEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonMidRightEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonCenterEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonMidLeftEven)
        Me.GroupBoxHPEven.Controls.Add(Me.RadioButtonLeftMarginEven)
        Me.GroupBoxHPEven.Location = New System.Drawing.Point(529, 111)
        Me.GroupBoxHPEven.Name = "GroupBoxHPEven"
        Me.GroupBoxHPEven.Size = New System.Drawing.Size(136, 224)
        Me.GroupBoxHPEven.TabIndex = 10
        Me.GroupBoxHPEven.TabStop = false
        Me.GroupBoxHPEven.Text = "GroupBoxHPEven"
        '
        'RadioButtonLeftEdgeEven
        '
        Me.RadioButtonLeftEdgeEven.AutoSize = true
        Me.RadioButtonLeftEdgeEven.Location = New System.Drawing.Point(5, 39)
        Me.RadioButtonLeftEdgeEven.Name = "RadioButtonLeftEdgeEven"
        Me.RadioButtonLeftEdgeEven.Size = New System.Drawing.Size(53, 14)
        Me.RadioButtonLeftEdgeEven.TabIndex = 6
        Me.RadioButtonLeftEdgeEven.TabStop = true
        Me.RadioButtonLeftEdgeEven.Text = "Left Edge"
        Me.RadioButtonLeftEdgeEven.UseVisualStyleBackColor = true
        '
        'RadioButtonRightEdgeEven
        '
        Me.RadioButtonRightEdgeEven.AutoSize = true
        Me.RadioButtonRightEdgeEven.Location = New System.Drawing.Point(6, 177)
        Me.RadioButtonRightEdgeEven.Name = "RadioButtonRightEdgeEven"
        Me.RadioButtonRightEdgeEven.Size = New System.Drawing.Size(58, 14)
        Me.RadioButtonRightEdgeEven.TabIndex = 5
        Me.RadioButtonRightEdgeEven.TabStop = true
        Me.RadioButtonRightEdgeEven.Text = "Right Edge"
        Me.RadioButtonRightEdgeEven.UseVisualStyleBackColor = true
        '
        'RadioButtonRightMarginEven
        '
        Me.RadioButtonRightMarginEven.AutoSize = true
        Me.RadioButtonRightMarginEven.Checked = true
        Me.RadioButtonRightMarginEven.Location = New System.Drawing.Point(5, 154)
        Me.RadioButtonRightMarginEven.Name = "RadioButtonRightMarginEven"
        Me.RadioButtonRightMarginEven.Size = New System.Drawing.Size(64, 14)
        Me.RadioButtonRightMarginEven.TabIndex = 4
        Me.RadioButtonRightMarginEven.TabStop = true
        Me.RadioButtonRightMarginEven.Text = "Right Margin"
        Me.RadioButtonRightMarginEven.UseVisualStyleBackColor = true
        '
        'RadioButtonMidRightEven
        '
        Me.RadioButtonMidRightEven.AutoSize = true
        Me.RadioButtonMidRightEven.Location = New System.Drawing.Point(5, 131)
        Me.RadioButtonMidRightEven.Name = "RadioButtonMidRightEven"
        Me.RadioButtonMidRightEven.Size = New System.Drawing.Size(52, 14)
        Me.RadioButtonMidRightEven.TabIndex = 3
        Me.RadioButtonMidRightEven.Text = "Mid Right"
        Me.RadioButtonMidRightEven.UseVisualStyleBackColor = true
        '
        'RadioButtonCenterEven
        '
        Me.RadioButtonCenterEven.AutoSize = true
        Me.RadioButtonCenterEven.Location = New System.Drawing.Point(5, 108)
        Me.RadioButtonCenterEven.Name = "RadioButtonCenterEven"
        Me.RadioButtonCenterEven.Size = New System.Drawing.Size(42, 14)
        Me.RadioButtonCenterEven.TabIndex = 2
        Me.RadioButtonCenterEven.Text = "Center"
        Me.RadioButtonCenterEven.UseVisualStyleBackColor = true
        '
        'RadioButtonMidLeftEven
        '
        Me.RadioButtonMidLeftEven.AutoSize = true
        Me.RadioButtonMidLeftEven.Location = New System.Drawing.Point(5, 85)
        Me.RadioButtonMidLeftEven.Name = "RadioButtonMidLeftEven"
        Me.RadioButtonMidLeftEven.Size = New System.Drawing.Size(47, 14)
        Me.RadioButtonMidLeftEven.TabIndex = 1
        Me.RadioButtonMidLeftEven.Text = "Mid Left"
        Me.RadioButtonMidLeftEven.UseVisualStyleBackColor = true
        '
        'RadioButtonLeftMarginEven
        '
        Me.RadioButtonLeftMarginEven.AutoSize = true
        Me.RadioButtonLeftMarginEven.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonLeftMarginEven.Name = "RadioButtonLeftMarginEven"
        Me.RadioButtonLeftMarginEven.Size = New System.Drawing.Size(58, 14)
        Me.RadioButtonLeftMarginEven.TabIndex = 0
        Me.RadioButtonLeftMarginEven.Text = "Left Margin"
        Me.RadioButtonLeftMarginEven.UseVisualStyleBackColor = true
        '
        'ComboBoxNumberFieldDigits
        '
        Me.ComboBoxNumberFieldDigits.FormattingEnabled = true
        Me.ComboBoxNumberFieldDigits.Items.AddRange(New Object() {"2", "3", "4", "5", "6"})
        Me.ComboBoxNumberFieldDigits.Location = New System.Drawing.Point(144, 13)
        Me.ComboBoxNumberFieldDigits.Name = "ComboBoxNumberFieldDigits"
        Me.ComboBoxNumberFieldDigits.Size = New System.Drawing.Size(36, 21)
        Me.ComboBoxNumberFieldDigits.TabIndex = 6
        Me.ComboBoxNumberFieldDigits.Text = "6"
        '
        'LabelDigitNumberField
        '
        Me.LabelDigitNumberField.AutoSize = true
        Me.LabelDigitNumberField.Location = New System.Drawing.Point(186, 16)
        Me.LabelDigitNumberField.Name = "LabelDigitNumberField"
        Me.LabelDigitNumberField.Size = New System.Drawing.Size(93, 13)
        Me.LabelDigitNumberField.TabIndex = 34
        Me.LabelDigitNumberField.Text = "Digit Number Field"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CheckBoxLeadingZeros)
        Me.Panel1.Controls.Add(Me.LabelDigitNumberField)
        Me.Panel1.Controls.Add(Me.ComboBoxNumberFieldDigits)
        Me.Panel1.Location = New System.Drawing.Point(19, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(315, 52)
        Me.Panel1.TabIndex = 35
        '
        'PrintDocument10
        '
        '
        'PrintDocument11
        '
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 529)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBoxHPEven)
        Me.Controls.Add(Me.GroupBoxHPOdd)
        Me.Controls.Add(Me.TextBoxTextToFollowPageNumber)
        Me.Controls.Add(Me.LabelTextToFollowPageNumber)
        Me.Controls.Add(Me.MaskedTextBoxPageNumberIncrement)
        Me.Controls.Add(Me.LabelPageNumberIncrement)
        Me.Controls.Add(Me.TextBoxTextToPrecedePageNumber)
        Me.Controls.Add(Me.LabelCopyright)
        Me.Controls.Add(Me.GroupBoxPaperSize)
        Me.Controls.Add(Me.GroupBoxVerticalPosition)
        Me.Controls.Add(Me.MaskedTextBoxEndingPageNumber)
        Me.Controls.Add(Me.MaskedTextBoxBeginningPageNumber)
        Me.Controls.Add(Me.ButtonSelectFont)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.ButtonPrintAll)
        Me.Controls.Add(Me.ButtonPrintNext)
        Me.Controls.Add(Me.LabelTextToPrecedePageNumber)
        Me.Controls.Add(Me.LabelEndingPageNumber)
        Me.Controls.Add(Me.LabelBeginningPageNumber)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpButton = true
        Me.HelpProvider1.SetHelpKeyword(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = false
        Me.Name = "FormMain"
        Me.HelpProvider1.SetShowHelp(Me, true)
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ezBates Special Edition 4.01 Demo -- Automatic Page Numbering Software -- Now"& _ 
            " in Color"
        Me.GroupBoxVerticalPosition.ResumeLayout(false)
        Me.GroupBoxVerticalPosition.PerformLayout
        Me.GroupBoxPaperSize.ResumeLayout(false)
        Me.GroupBoxPaperSize.PerformLayout
        Me.MenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.PerformLayout
        Me.GroupBoxHPOdd.ResumeLayout(false)
        Me.GroupBoxHPOdd.PerformLayout
        Me.GroupBoxHPEven.ResumeLayout(false)
        Me.GroupBoxHPEven.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
