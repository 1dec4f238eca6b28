Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Convert
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created once the form holds a component that needs disposing, so it
        ' can be Nothing here. It is only disposed when disposing is True, because during
        ' finalization other managed objects may already be gone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's own handle and child
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new instance to one of
    ''' these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents LabelBeginningPageNumber As System.Windows.Forms.Label
    Friend WithEvents LabelEndingPageNumber As System.Windows.Forms.Label
    Friend WithEvents LabelTextToPrecedePageNumber As System.Windows.Forms.Label
    Friend WithEvents ButtonPrintNext As System.Windows.Forms.Button
    Friend WithEvents ButtonPrintAll As System.Windows.Forms.Button
    Friend WithEvents ButtonExit As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ButtonSelectFont As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Each PrintDocument raises its own events, so each numbered document can have a separate
    ''' PrintPage handler.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents MaskedTextBoxBeginningPageNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MaskedTextBoxEndingPageNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LabelInchesFromTop As System.Windows.Forms.Label
    Friend WithEvents GroupBoxVerticalPosition As System.Windows.Forms.GroupBox
    Friend WithEvents MaskedTextBoxInchesFromTop As System.Windows.Forms.MaskedTextBox
    Friend WithEvents CheckBoxLeadingZeros As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxPaperSize As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonPaperSize2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPaperSize1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents RadioButtonLabels2 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButtonLabels4 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents EzBatesHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutEzBAtesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument5 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBoxTextToPrecedePageNumber As System.Windows.Forms.TextBox
    Friend WithEvents LabelPageNumberIncrement As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBoxPageNumberIncrement As System.Windows.Forms.MaskedTextBox
    Friend WithEvents PrintDocument6 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument7 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument8 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument9 As System.Drawing.Printing.PrintDocument
    Friend WithEvents LabelTextToFollowPageNumber As System.Windows.Forms.Label
    Friend WithEvents TextBoxTextToFollowPageNumber As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxHPOdd As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonLeftMarginOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMidLeftOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCenterOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMidRightOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRightMarginOdd As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxHPEven As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonRightMarginEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMidRightEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCenterEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMidLeftEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLeftMarginEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRightEdgeOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLeftEdgeOdd As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRightEdgeEven As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLeftEdgeEven As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxNumberFieldDigits As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDigitNumberField As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonLabels3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLabels1 As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDocument10 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument11 As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Starts as "1" to match the default BeginningPageNumber of 1.
    ''' </summary>
    Dim OutputString As String = "1"
    Dim TempString As String = ""
    Dim TempString2 As String = ""
    Dim TempString3 As String = ""
    Dim TempString4 As String = ""
    Dim TempString5 As String = ""
    Dim TempString6 As String = ""
    Dim PaperLength As Single = 1099 ' Used to set Form.Bounds.Width.
    Dim InchesFromTop As Single = 10.5 ' Set to apsolute value in inches - used to set the vertical position up or down from top of page.
    Dim InchesFromTopAsString As String
    ''' <summary>
    ''' Starts equal to the InchesFromTop default of 10.5.
    ''' </summary>
    Dim TempNumber As Single = 10.5 ' Used to hold values in calculations.
    Dim Drawfont As New Drawing.Font("Arial", 12, FontStyle.Bold) ' Create font used to draw to screen with.
    ''' <summary>
    ''' Size defaults to 0 by 0 until the text is measured.
    ''' </summary>
    Dim TextSize As Size ' Determine height and width of the string that we write using Text.Height.
    Dim TextWidth As Integer = 10 ' Width of the string, in pixels, to be printed.
    ''' <summary>
    ''' The # suffix makes this a Double literal. It is narrowed to Single when stored.
    ''' </summary>
    Dim FontHeightPrinter As Single = 18.398# ' Height of the string, in pixels, to be printed.
    Dim Drawbrushcolor As Color = Color.Black ' Create pen used to write to screen with.
    ''' <summary>
    ''' A new PointF starts at (0, 0) until a position is assigned.
    ''' </summary>
    Dim Drawpoint As New PointF ' Create location for starting point.
    Dim BeginningPageNumber As Integer = 1 ' Default beginning number if input is invalid.
    Dim BeginningPageNumberAsString As String
    Dim BeginningPageLetterAsCharacter As Char = "a" ' Default beginning char if input is invalid.
    ''' <summary>
    ''' 97 is the character code of "a", so this default agrees with BeginningPageLetterAsCharacter.
    ''' Change both together.
    ''' </summary>
    Dim BeginningPageLetterAsInteger As Integer = 97
    Dim BeginningPageNumberAsOdd As Boolean
    Dim BeginningPageLetterAsIntegerAsOdd As Boolean
    Dim EndingPageNumber As Integer = 1 ' Default ending number if input is invalid.
    Dim EndingPageNumberAsString As String
    Dim EndingPageLetterAsCharacter As Char = "a" ' Default ending char if input is invalid.
    ''' <summary>
    ''' 97 is the character code of "a", matching EndingPageLetterAsCharacter. Keep the two in step.
    ''' </summary>
    Dim EndingPageLetterAsInteger As Integer = 97
    Dim PageNumberIncrement As Integer = 1
    Dim PageNumberIncrementAsString As String
    Dim NumberFieldDigits As Integer = 6
    Dim NumberFieldDigitsAsString As String

    Dim TopMargin As Integer = 10 ' Margins used to set where the print stares. We have to 
    Dim LeftMargin As Integer = 10 ' allow for the margin in inches, then convert to pixels.
    Dim ContinueFlag As Boolean = False
    Dim IncreaseNumberFlag As Boolean = True

    ''' <summary>
    ''' Row and column counters are 1-based, so the first label on a sheet is row 1, column 1.
    ''' </summary>
    Dim BeginningLabelNumber As Integer = 1 ' Label sheets - beginning label to print on.
    Dim LabelRowNumber As Integer = 1 ' Row that we are currently working on.
    Dim LabelColumnNumber As Integer = 1 ' Column that we are currently working on.
    Dim LabelNumber As Integer = 1

    ' These variables must be set according to the particular label - they are well-known and are determined by the
    ' manufacturer.
    Dim LabelsPerPage As Integer = 80     ' This is Avery 8160.
    Dim LabelHeightInPixels As Integer = 50
    Dim LabelWidthInPixels As Integer = 175
    Dim LabelsSpaceBetween As Integer = 25
    Dim LabelColumns As Integer = 4        ' This is Avery 8160.
    Dim LabelRows As Integer = 20          ' This is Avery 8160.

    ''' <summary>
    ''' These flags have no As clause, so project options decide their type. With type inference on,
    ''' True makes them Boolean. Otherwise they are Object.
    ''' </summary>
    Dim ValidBeginningNumberFlag = True
    Dim ValidEndingNumberFlag = True
    Dim ValidBeginningLetterFlag = True
    Dim ValidEndingLetterFlag = True
    Dim ValidPageNumberIncrementFlag = True
    Dim ValidTopMarginFlag = True

    ''' <summary>
    ''' Field initializers below the declarations run before this body. InitializeComponent must run
    ''' before any control field is read, since they stay Nothing until then.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
