Imports System.Diagnostics
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports System.Threading
Imports ezbse401demo

''' <summary>
''' Drives the program as a user does. Each test runs on a thread of its own, so the My.Forms
''' default instances, one set a thread, start fresh; FormMain is shown, and each modal dialog
''' that the program opens is answered from a timer on that thread.
''' </summary>
Friend Class Driver
    ''' <summary>The label typed into a start-label dialog; Nothing answers it with Cancel.</summary>
    Public StartLabel As String = "1"
    ''' <summary>The texts of the message boxes that were answered.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The titles of the start-label dialogs that were answered.</summary>
    Public ReadOnly LabelDialogs As New List(Of String)

    Public ReadOnly Property Main As FormMain
        Get
            Return ezbse401demo.My.MyProject.Forms.FormMain
        End Get
    End Property

    ''' <summary>
    ''' Runs the body with FormMain shown. Mono prints hundredths of an inch as points, so text at
    ''' the default right margin and 10.6 inches down falls outside the PDF: the text goes to the
    ''' centre, an inch down, unless a test says otherwise.
    ''' </summary>
    Public Shared Sub Run(body As Action(Of Driver))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    Dim d As New Driver()
                    d.Main.Show()
                    d.Main.RadioButtonCenterOdd.Checked = True
                    d.Main.RadioButtonCenterEven.Checked = True
                    d.Main.MaskedTextBoxInchesFromTop.Text = "01.00"
                    Application.DoEvents()
                    body(d)
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        f.Dispose()
                    Next
                End Try
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.IsBackground = True
        worker.Start()
        Assert.True(worker.Join(TimeSpan.FromMinutes(2)), "The program did not finish.")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Fills the beginning, ending and increment boxes.</summary>
    Public Sub Enter(beginning As String, ending As String, Optional increment As String = "1")
        Main.MaskedTextBoxBeginningPageNumber.Text = beginning
        Main.MaskedTextBoxEndingPageNumber.Text = ending
        Main.MaskedTextBoxPageNumberIncrement.Text = increment
    End Sub

    Public Function Boxes() As String
        Return Main.MaskedTextBoxBeginningPageNumber.Text & "/" & Main.MaskedTextBoxEndingPageNumber.Text
    End Function

    ''' <summary>Clicks the control and answers every dialog it opens.</summary>
    Public Sub Click(item As Object)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
        Try
            CallByName(item, "PerformClick", CallType.Method)
        Finally
            timer.Dispose()
        End Try
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            Dim start = TryCast(f, FormLabelStart)
            If start IsNot Nothing Then
                LabelDialogs.Add(start.Text)
                If StartLabel Is Nothing Then
                    start.ButtonCancel.PerformClick()
                    Continue For
                End If
                start.MaskedTextBox1.Text = StartLabel
            ElseIf f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            End If
            f.AcceptButton.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Clicks the control and returns what the printer stand-in wrote meanwhile: a PDF a job, a
    ''' list a page, and on each page the texts printed, each after "Demo", with their centres.
    ''' </summary>
    Public Function Printed(item As Object) As List(Of List(Of Dictionary(Of String, PointF)))
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder)
        Click(item)
        Dim deadline = Now.AddSeconds(60)
        Do While Shell("lpstat", "-o").Trim() <> "" AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        Return Directory.GetFiles(folder).Except(before).OrderBy(Function(p) File.GetLastWriteTime(p)).Select(AddressOf Pages).ToList()
    End Function

    ''' <summary>
    ''' Clicks the control and checks that it printed one job whose pages show these texts, one a
    ''' page (none: nothing printed), and that the boxes then show beginning/ending.
    ''' </summary>
    Public Sub Prints(item As Object, boxesAfter As String, ParamArray pageTexts As String())
        Dim jobs = Printed(item)
        Assert.Equal(If(pageTexts.Length = 0, 0, 1), jobs.Count)
        If pageTexts.Length > 0 Then Assert.Equal(pageTexts, jobs(0).Select(Function(p) String.Join(",", p.Keys)))
        Assert.Equal(boxesAfter, Boxes())
    End Sub

    Private Shared Function Pages(pdf As String) As List(Of Dictionary(Of String, PointF))
        Dim result As New List(Of Dictionary(Of String, PointF))
        Dim texts As List(Of String) = Nothing, key As String = Nothing, left, top, right, bottom As Single
        For Each line In Shell("pdftotext", "-bbox """ & pdf & """ -").Split(ChrW(10))
            If line.Contains("<page ") Then
                result.Add(New Dictionary(Of String, PointF))
                texts = Nothing
            End If
            Dim word = Regex.Match(line, "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">(.*)</word>")
            If Not word.Success Then Continue For
            Dim n = word.Groups.Cast(Of Group).Skip(1).Take(4).Select(Function(g) Single.Parse(g.Value, Globalization.CultureInfo.InvariantCulture)).ToArray()
            If word.Groups(5).Value = "Demo" OrElse texts Is Nothing OrElse n(1) <> top Then
                texts = New List(Of String)
                key = Nothing
                left = n(0) : top = n(1) : bottom = n(3)
            End If
            If word.Groups(5).Value <> "Demo" Then texts.Add(word.Groups(5).Value)
            right = n(2)
            If texts.Count = 0 Then Continue For
            If key IsNot Nothing Then result.Last().Remove(key)
            key = String.Join(" ", texts)
            result.Last()(key) = New PointF((left + right) / 2, (top + bottom) / 2)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Clicks the control with the document printing to pictures in place of the printer, and
    ''' returns the bounds of the ink (of that colour, if one is given) on each page, in hundredths
    ''' of an inch.
    ''' </summary>
    Public Function Drawn(document As PrintDocument, item As Object, Optional colour As Color = Nothing) As List(Of Rectangle)
        Dim preview As New PreviewPrintController()
        document.PrintController = preview
        Click(item)
        Return preview.GetPreviewPageInfo().Select(Function(p) Ink(CType(p.Image, Bitmap), colour)).ToList()
    End Function

    Private Shared Function Ink(page As Bitmap, colour As Color) As Rectangle
        Dim data = page.LockBits(New Rectangle(Point.Empty, page.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim pixels((data.Stride \ 4) * page.Height - 1) As Integer
        Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
        page.UnlockBits(data)
        Dim found = Enumerable.Range(0, pixels.Length).Where(
            Function(i) If(colour.IsEmpty, pixels(i) <> Color.White.ToArgb(), pixels(i) = colour.ToArgb())).ToList()
        If found.Count = 0 Then Return Rectangle.Empty
        Dim xs = found.Select(Function(i) i Mod (data.Stride \ 4)).ToList()
        Dim ys = found.Select(Function(i) i \ (data.Stride \ 4)).ToList()
        Return Rectangle.FromLTRB(xs.Min(), ys.Min(), xs.Max() + 1, ys.Max() + 1)
    End Function

    Public Shared Function Shell(command As String, arguments As String) As String
        Dim start As New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(start)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output
        End Using
    End Function
End Class
