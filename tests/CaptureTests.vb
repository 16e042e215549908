Imports Light_Shutter

Public Class CaptureTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from a main window that
    ''' FreshMain has just shown, with the forms of earlier tests disposed.
    ''' </summary>
    Private ReadOnly main As Mainpage = Ui.FreshMain()

    Private Function Preview() As preview
        ' Only a visible preview counts, so this returns Nothing until a capture's window is up,
        ' which is what WaitFor waits on.
        Return Application.OpenForms.OfType(Of preview)().FirstOrDefault(Function(p) p.Visible)
    End Function

    Private Sub AssertCaptureOfThePrimaryScreen()
        ' A full capture of the primary screen has exactly the screen's size.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Size, Ui.Get(Function() Preview().screenpic.Image.Size))
    End Sub

    <Fact>
    Sub DelayedCapture_CountsDownThenOpensThePreview()
        Dim started = Date.Now
        Ui.Run(Sub()
                   main.numbox.Text = "2"
                   Ui.Click(main.capbutt)
               End Sub)
        ' While the countdown runs, the main window is hidden and the counter window shows the
        ' seconds as typed.
        Assert.False(Ui.Get(Function() main.Visible))
        Assert.True(Ui.Get(Function() Ui.Forms.counter.Visible))
        Assert.Equal("2", Ui.Get(Function() Ui.Forms.counter.countbox.Text))
        Ui.WaitFor(Function() Preview() IsNot Nothing AndAlso main.Visible)
        ' Two seconds were typed; 0.1 s of slack is left for the timer's ticks.
        Assert.True(Date.Now - started >= TimeSpan.FromSeconds(1.9))
        AssertCaptureOfThePrimaryScreen()
        Assert.False(Ui.Get(Function() Application.OpenForms.OfType(Of counter)().Any()))
    End Sub

    <Fact>
    Sub CounterCancel_StopsTheCountdownAndShowsTheMainWindow()
        Ui.Run(Sub()
                   main.numbox.Text = "2"
                   Ui.Click(main.capbutt)
                   Ui.ClickLink(Ui.Forms.counter.cancellink)
               End Sub)
        Assert.True(Ui.Get(Function() main.Visible))
        ' Cancel stops the countdown timer itself, not only the counter window.
        Assert.False(Ui.Get(Function() main.countdown.Enabled))
        Assert.False(Ui.Get(Function() Application.OpenForms.OfType(Of counter)().Any()))
    End Sub

    <Fact>
    Sub Enter_WaitsOneTickOfTheSecondsThenCaptures()
        Ui.Run(Sub()
                   main.numbox.Text = "1"
                   Ui.Raise(main, "ProcessDialogKey", Keys.Enter)
               End Sub)
        Assert.False(Ui.Get(Function() main.Visible))
        ' Enter counts in whole seconds: the timer ticks every 1000 ms.
        Assert.Equal(1000, Ui.Get(Function() main.countdown.Interval))
        Ui.WaitFor(Function() Preview() IsNot Nothing AndAlso main.Visible)
        AssertCaptureOfThePrimaryScreen()
        ' A countdown after it counts in tenths again.
        Ui.Run(Sub() Ui.Click(main.capbutt))
        Assert.Equal(100, Ui.Get(Function() main.countdown.Interval))
        ' Cancelling the countdown started above keeps its timer from firing after the test.
        Ui.Run(Sub() Ui.ClickLink(Ui.Forms.counter.cancellink))
    End Sub

    <Fact>
    Sub HotkeyAndTray_CaptureAtOnce()
        ' A window message with wParam 1, handed straight to WndProc, captures with no countdown.
        Ui.Run(Sub() Ui.Raise(main, "WndProc", Message.Create(main.Handle, &H312, New IntPtr(1), IntPtr.Zero)))
        AssertCaptureOfThePrimaryScreen()
        ' Dropping the first preview disposes it, so the next check can only find a preview opened
        ' by the tray item.
        Ui.Run(Sub() Ui.Forms.preview = Nothing)
        Ui.Run(Sub() main.cap_con.PerformClick())
        AssertCaptureOfThePrimaryScreen()
    End Sub

End Class
