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
                Assert.Equal("Horizontal Position On" & vbCr & "Odd-Numbered Pages", d.Main.GroupBoxHPOdd.Text)
                Assert.Equal("Horizontal Position On" & vbCr & "Even-Numbered Pages", d.Main.GroupBoxHPEven.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitMenuItemAndExitButtonEndTheProgram()
        Dim exits As Func(Of FormMain, Action)() = {Function(m) AddressOf m.ExitToolStripMenuItem.PerformClick, Function(m) AddressOf m.ButtonExit.PerformClick}
        For Each clickExit In exits
            Driver.Run(
                Sub(d)
                    Dim main = d.Main
                    Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                    AddHandler timer.Tick, Sub() clickExit(main)()
                    main.Hide()
                    timer.Start()
                    Application.Run(main)
                    Assert.True(main.IsDisposed)
                End Sub)
        Next
    End Sub

End Class
