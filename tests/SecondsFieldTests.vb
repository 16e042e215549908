Imports Light_Shutter

Public Class SecondsFieldTests

    Private ReadOnly main As Mainpage = Ui.FreshMain()

    ''' <summary>
    ''' Setting the text and taking the step in one call on the forms' thread means the text read
    ''' back has already been through the field's own handling.
    ''' </summary>
    Private Function StepFrom(ByVal text As String, ByVal userStep As Action) As String
        Return Ui.Get(Function()
                          main.numbox.Text = text
                          userStep()
                          Return main.numbox.Text
                      End Function)
    End Function

    <Fact>
    Sub ButtonsAndKeys_StepByOneKeepingFractions()
        Assert.Equal("3.5", StepFrom("2.5", Sub() Ui.Click(main.nextbutt)))
        ' A double-click, raised on its own, steps once, like a click.
        Assert.Equal("3.5", StepFrom("2.5", Sub() Ui.Raise(main.nextbutt, "OnDoubleClick", EventArgs.Empty)))
        Assert.Equal("3.5", StepFrom("2.5", Sub() Ui.Raise(main.numbox, "OnKeyDown", New KeyEventArgs(Keys.Right))))
        Assert.Equal("1.5", StepFrom("2.5", Sub() Ui.Click(main.backbutt)))
        Assert.Equal("1.5", StepFrom("2.5", Sub() Ui.Raise(main.backbutt, "OnDoubleClick", EventArgs.Empty)))
        Assert.Equal("1.5", StepFrom("2.5", Sub() Ui.Raise(main.numbox, "OnKeyDown", New KeyEventArgs(Keys.Left))))
    End Sub

    <Fact>
    Sub TextThatIsNoNumberOrEmpty_BecomesZero()
        ' A step that does nothing shows what setting the text alone does.
        Assert.Equal("0", StepFrom("abc", Sub() Return))
        Assert.Equal("0", StepFrom("", Sub() Return))
        ' Text that is no number counts as 0 before the step, so one step up gives 1.
        Assert.Equal("1", StepFrom("abc", Sub() Ui.Click(main.nextbutt)))
    End Sub

    <Fact>
    Sub ValuesAtOrBelowZero_StayZero()
        Assert.Equal("0", StepFrom("-3", Sub() Return))
        Assert.Equal("0", StepFrom("0", Sub() Ui.Click(main.backbutt)))
        ' A step down from 0.5 ends at 0, not at -0.5.
        Assert.Equal("0", StepFrom("0.5", Sub() Ui.Raise(main.numbox, "OnKeyDown", New KeyEventArgs(Keys.Left))))
    End Sub

End Class
