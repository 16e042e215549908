Public Class StartTests

    <Fact>
    Sub Start_ShowsMainpagePastTheAdAndTheHotkey()
        Dim main = Ui.FreshMain()
        Assert.True(Ui.Get(Function() main.Visible))
        Assert.False(Ui.Get(Function() Application.OpenForms.OfType(Of Light_Shutter.modern_ads)().Any()))
    End Sub

    <Fact>
    Sub Close_LeadsThroughBeforeCloseToMainpageClosed()
        Ui.Settings.closetotray = "False"
        Dim main = Ui.FreshMain()
        Ui.Run(Sub() Ui.Click(main.closebutt))
        Assert.False(Ui.Get(Function() main.Visible))
        Assert.True(Ui.Get(Function() Ui.Forms.before_close.Visible))
        Ui.Run(Sub() Ui.Forms.before_close.closebutt.PerformClick())
        Assert.True(Ui.Get(Function() main.IsDisposed))
    End Sub

End Class
