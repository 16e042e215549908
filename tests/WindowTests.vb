Imports Light_Shutter

Public Class WindowTests

    Private ReadOnly main As Mainpage = Ui.FreshMain()

    Private Sub AssertInTheTray()
        Assert.False(Ui.Get(Function() main.Visible))
        Assert.True(Ui.Get(Function() main.noty.Visible))
        ' In the tray the main window is hidden, the tray icon is shown, and the Hotkey_capture
        ' window is up as well.
        Assert.True(Ui.Get(Function() Ui.Forms.Hotkey_capture.Visible))
    End Sub

    Private Sub AssertBack()
        Assert.True(Ui.Get(Function() main.Visible))
        Assert.False(Ui.Get(Function() main.noty.Visible))
    End Sub

    <Fact>
    Sub MinimizeAndClose_GoToTheTrayWhenTheirSettingIsTrue()
        ' Settings are strings; "True" makes both buttons go to the tray.
        Ui.Settings.minimtotray = "True"
        Ui.Settings.closetotray = "True"
        Ui.Run(Sub() Ui.Click(main.minimbutt))
        AssertInTheTray()
        ' Launch_con brings the window back before the close button is tried.
        Ui.Run(Sub() main.Launch_con.PerformClick())
        Ui.Run(Sub() Ui.Click(main.closebutt))
        AssertInTheTray()
        ' Closing to the tray never opens the before_close window.
        Assert.False(Ui.Get(Function() Application.OpenForms.OfType(Of before_close)().Any()))
        Ui.Run(Sub() main.Launch_con.PerformClick())
        Ui.Settings.minimtotray = "False"
        Ui.Run(Sub() Ui.Click(main.minimbutt))
        ' Otherwise the window is minimized, which Xvfb, with no window manager, does not show.
        Assert.False(Ui.Get(Function() main.noty.Visible))
    End Sub

    <Fact>
    Sub Pin_GoesToTheTrayAndTheHintClosesAfterFiveSeconds()
        Dim pinned = Date.Now
        Ui.Run(Sub() Ui.Click(main.pinbutt))
        AssertInTheTray()
        Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of Hotkey_capture)().Any())
        ' The hint closes by itself after five seconds; 4.5 leaves slack for the timer.
        Assert.True(Date.Now - pinned >= TimeSpan.FromSeconds(4.5))
    End Sub

    <Fact>
    Sub LaunchAndDoubleClick_BringTheMainWindowBack()
        Ui.Run(Sub()
                   Ui.Click(main.pinbutt)
                   main.Launch_con.PerformClick()
               End Sub)
        AssertBack()
        Ui.Run(Sub()
                   ' Pinned again first, so the double-click has a shown tray icon to act on.
                   Ui.Click(main.pinbutt)
                   Ui.Raise(main.noty, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
               End Sub)
        AssertBack()
    End Sub

    <Fact>
    Sub SettingsAndContact_OpenTheSettingsWindowOnTheirTab()
        ' Each way is paired with the tab index the settings window must show: 0 for settings, 1
        ' for credits and about.
        Dim ways As New Dictionary(Of Action, Integer) From {
            {Sub() Ui.ClickLink(main.morelink), 0}, {Sub() Ui.ClickLink(main.creditlink), 1},
            {Sub() main.Settings_con.PerformClick(), 0}, {Sub() main.Abouts_con.PerformClick(), 1}}
        For Each way In ways
            Ui.Run(Sub()
                       ' Hidden before each way, so Visible shows that this way opened it.
                       Ui.Forms.setting.Hide()
                       way.Key.Invoke()
                   End Sub)
            Assert.True(Ui.Get(Function() Ui.Forms.setting.Visible))
            Assert.Equal(way.Value, Ui.Get(Function() Ui.Forms.setting.controller.SelectedIndex))
        Next
    End Sub

End Class
