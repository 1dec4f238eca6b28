Imports ezbse401demo

''' <summary>Jobs 1, 2 and 14: the window starts, ends and opens its help pages.</summary>
Public Class WindowTests

    <Fact>
    Public Sub StartShowsCopyrightAndCaptionsOnceActivated()
        Driver.Run(
            Sub(d)
                d.Main.Activate()
                Dim deadline = Now.AddSeconds(10)
                Do While d.Main.LabelCopyright.Text = "Copyright" AndAlso Now < deadline
                    Application.DoEvents()
                Loop
                Assert.Equal("Copyright " & ChrW(169) & " 2009 John Q. Sample ", d.Main.LabelCopyright.Text)
                ' The group captions break their lines with vbCr alone.
                Assert.Equal("Horizontal Position On" & vbCr & "Odd-Numbered Pages", d.Main.GroupBoxHPOdd.Text)
                Assert.Equal("Horizontal Position On" & vbCr & "Even-Numbered Pages", d.Main.GroupBoxHPEven.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitMenuItemAndExitButtonEndTheProgram()
        ' Each exit route runs in its own fresh driver, because a form that has closed cannot be
        ' reused.
        Dim exits As Func(Of FormMain, Action)() = {Function(m) AddressOf m.ExitToolStripMenuItem.PerformClick, Function(m) AddressOf m.ButtonExit.PerformClick}
        For Each clickExit In exits
            Driver.Run(
                Sub(d)
                    Dim main = d.Main
                    ' A Forms timer fires on the UI thread inside Application.Run's message loop.
                    ' Its click closes the form, which is why Run returns, so the form is checked
                    ' for disposal only afterwards.
                    Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                    AddHandler timer.Tick, Sub() clickExit(main)()
                    main.Hide()
                    timer.Start()
                    Application.Run(main)
                    Assert.True(main.IsDisposed)
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub HelpAndAboutOpenTheShippedPagesInTheViewer()
        Dim record = Path.GetTempFileName()
        Dim viewer = record & ".sh"
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > " & record & vbLf)
        Driver.Shell("chmod", "+x " & viewer)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Dim folder = Path.GetDirectoryName(GetType(FormMain).Assembly.Location)
        ' With the working directory set to the assembly's folder, the page names resolve to the
        ' copies there.
        Environment.CurrentDirectory = folder
        Driver.Run(
            Sub(d)
                Dim items = {d.Main.EzBatesHelpToolStripMenuItem, d.Main.AboutEzBAtesToolStripMenuItem}
                For Each page In {"ezBatesHelp.htm", "About.htm"}
                    ' The record is cleared before each click, so the wait below only ends when
                    ' this click writes to it.
                    File.WriteAllText(record, "")
                    d.Click(If(page = "About.htm", items(1), items(0)))
                    Dim deadline = Now.AddSeconds(10)
                    Do While File.ReadAllText(record) = "" AndAlso Now < deadline
                        Threading.Thread.Sleep(100)
                    Loop
                    ' Trim removes the newline that echo adds.
                    Assert.Equal(Path.Combine(folder, page), File.ReadAllText(record).Trim())
                    Assert.True(File.Exists(Path.Combine(folder, page)))
                Next
            End Sub)
    End Sub

End Class
