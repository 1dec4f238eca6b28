Imports System.Diagnostics
Imports System.Reflection
Imports System.Runtime.ExceptionServices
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
    ''' <summary>Set before the font dialog is accepted.</summary>
    Public FontToChoose As Font

    Public ReadOnly Property Main As FormMain
        Get
            Return ezbse401demo.My.MyProject.Forms.FormMain
        End Get
    End Property

    Public Shared Sub Run(body As Action(Of Driver))
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim worker As New Thread(
            Sub()
                Try
                    Dim d As New Driver()
                    d.Main.Show()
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
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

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
            ElseIf FontToChoose IsNot Nothing AndAlso f.Text = "Font" Then
                Main.FontDialog1.Font = FontToChoose
            End If
            f.AcceptButton.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action and returns what the printer stand-in wrote meanwhile: a PDF a job, each
    ''' as the text of its pages.
    ''' </summary>
    Public Shared Function Printed(action As Action) As List(Of String())
        Dim folder = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Directory.CreateDirectory(folder)
        Dim before = Directory.GetFiles(folder)
        action()
        Dim deadline = Now.AddSeconds(60)
        Do While Shell("lpstat", "-o").Trim() <> "" AndAlso Now < deadline
            Thread.Sleep(100)
        Loop
        Return Directory.GetFiles(folder).Except(before).OrderBy(Function(p) File.GetLastWriteTime(p)) _
            .Select(Function(p) Shell("pdftotext", "-layout """ & p & """ -").Split(ChrW(12)).Reverse().Skip(1).Reverse().ToArray()) _
            .ToList()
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
