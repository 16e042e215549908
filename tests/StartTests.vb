''' <summary>
''' Checks how the program starts and ends. Starting shows the main window with the ad window
''' already gone. Closing, by the close button or by the tray's Close Program item, goes through the
''' before_close window, whose button closes and disposes the main window.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_ShowsMainpagePastTheAdAndTheHotkey()
        Dim main = Ui.FreshMain()
        Assert.True(Ui.Get(Function() main.Visible))
        Assert.False(Ui.Get(Function() Application.OpenForms.OfType(Of Light_Shutter.modern_ads)().Any()))
    End Sub

    <Fact>
    Sub Close_LeadsThroughBeforeCloseToMainpageClosed()
        ' With closetotray False, the close button leads to before_close instead of the tray.
        Ui.Settings.closetotray = "False"
        Dim main = Ui.FreshMain()
        Ui.Run(Sub() Ui.Click(main.closebutt))
        Assert.False(Ui.Get(Function() main.Visible))
        Assert.True(Ui.Get(Function() Ui.Forms.before_close.Visible))
        Ui.Run(Sub() Ui.Forms.before_close.closebutt.PerformClick())
        Assert.True(Ui.Get(Function() main.IsDisposed))
        ' The tray's Close Program, with the tray icon shown, leads the same way and hides the icon.
        main = Ui.FreshMain()
        Ui.Run(Sub()
                   Ui.Click(main.pinbutt)
                   main.Close_con.PerformClick()
                   Ui.Forms.before_close.closebutt.PerformClick()
               End Sub)
        Assert.True(Ui.Get(Function() main.IsDisposed))
        Assert.False(Ui.Get(Function() main.noty.Visible))
    End Sub

End Class
