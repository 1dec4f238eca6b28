''' <summary>
''' Asks which label of the sheet to start on. FormMain reads the first two characters of
''' MaskedTextBoxInchesFromTop as that label while a label sheet prints, and writes the next
''' label position back into MaskedTextBox1 afterwards.
''' </summary>
Public Class FormLabelStart

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        FormMain.MaskedTextBoxInchesFromTop.Text = MaskedTextBox1.Text
    End Sub

End Class

''' <summary>
''' 80 labels, 1/2 x 1-3/4, in 4 columns of 20, numbered across each row.
''' </summary>
Public Class FormSmallLabelsNumberedAcross
    Inherits FormLabelStart

    Public Sub New()
        Text = "Labels -- 1/2 x 1-3/4, Numbered Across"
        LabelPrompt.Text = "Start on label (1-80, 4 across by 20 down, numbered across each row):"
    End Sub
End Class

''' <summary>
''' 80 labels, 1/2 x 1-3/4, in 4 columns of 20, numbered down each column.
''' </summary>
Public Class FormSmallLabelsNumberedDown
    Inherits FormLabelStart

    Public Sub New()
        Text = "Labels -- 1/2 x 1-3/4, Numbered Down"
        LabelPrompt.Text = "Start on label (1-80, 4 across by 20 down, numbered down each column):"
    End Sub
End Class

''' <summary>
''' 30 labels, 1 x 2-5/8, in 3 columns of 10, numbered across each row.
''' </summary>
Public Class FormLargeLabelsNumberedAcross
    Inherits FormLabelStart

    Public Sub New()
        Text = "Labels -- 1 x 2-5/8, Numbered Across"
        LabelPrompt.Text = "Start on label (1-30, 3 across by 10 down, numbered across each row):"
    End Sub
End Class

''' <summary>
''' 30 labels, 1 x 2-5/8, in 3 columns of 10, numbered down each column.
''' </summary>
Public Class FormLargeLabelsNumberedDown
    Inherits FormLabelStart

    Public Sub New()
        Text = "Labels -- 1 x 2-5/8, Numbered Down"
        LabelPrompt.Text = "Start on label (1-30, 3 across by 10 down, numbered down each column):"
    End Sub
End Class
