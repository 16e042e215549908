Public Class StartTests

    <Fact>
    Sub Start_ShowsMainpagePastTheAdAndTheHotkey()
        Ui.Run(Sub() Ui.Forms.Mainpage.Show())
        Assert.True(Ui.Get(Function() Ui.Forms.Mainpage.Visible))
        Assert.True(Ui.Get(Function() Application.OpenForms.OfType(Of Light_Shutter.modern_ads)().Count = 0))
    End Sub

    <Fact>
    Sub Close_LeadsThroughBeforeCloseToMainpageClosed()
        Dim main As Light_Shutter.Mainpage = Nothing
        Ui.Run(Sub()
                   main = Ui.Forms.Mainpage
                   main.Show()
                   Ui.Click(main.closebutt)
               End Sub)
        Assert.False(Ui.Get(Function() main.Visible))
        Assert.True(Ui.Get(Function() Ui.Forms.before_close.Visible))
        Ui.Run(Sub() Ui.Forms.before_close.closebutt.PerformClick())
        Assert.True(Ui.Get(Function() main.IsDisposed))
    End Sub

End Class
