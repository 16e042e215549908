Imports Light_Shutter

Public Class SettingsTests

    Private ReadOnly page As setting

    ''' <summary>The key exists on every Windows machine; Mono's registry starts without it.</summary>
    Private ReadOnly runKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"

    Sub New()
        ' Created before each test so that writing the startup entry can succeed under Mono's
        ' registry.
        Microsoft.Win32.Registry.LocalMachine.CreateSubKey(runKey)
        Ui.FreshMain()
        page = Ui.Get(Function()
                          Ui.Forms.setting.Show()
                          Return Ui.Forms.setting
                      End Function)
    End Sub

    <Fact>
    Sub Checkboxes_WriteTheirSettings()
        Dim boxes As New Dictionary(Of CheckBox, Func(Of String)) From {
            {page.minim_tray, Function() Ui.Settings.minimtotray}, {page.close_tray, Function() Ui.Settings.closetotray},
            {page.winstartup_check, Function() Ui.Settings.winstartup}, {page.autoupdate_check, Function() Ui.Settings.autoupdate}}
        For Each box In boxes
            For Each value In {True, False}
                Ui.Run(Sub() box.Key.Checked = value)
                ' Settings are strings, so a ticked box is stored as "True" and an unticked one as
                ' "False".
                Assert.Equal(value.ToString(), box.Value.Invoke())
            Next
        Next
    End Sub

    <Fact>
    Sub Settings_AreThereAgainAfterTheProgramIsClosedAndStartedAnew()
        ' A first start finds no settings stored and leaves each at its default; closing saves them.
        If IO.Directory.Exists(Ui.SettingsHome) Then IO.Directory.Delete(Ui.SettingsHome, True)
        Ui.Settings.Reload()
        Ui.Settings.Save()
        Ui.Settings.Reload()
        Ui.Run(Sub()
                   ' Dropping the settings window makes the next one read the settings just
                   ' reloaded.
                   Ui.Forms.setting = Nothing
                   Ui.Forms.setting.Show()
               End Sub)
        ' The stored defaults: minimize to tray off, automatic update on.
        Assert.False(Ui.Get(Function() Ui.Forms.setting.minim_tray.Checked))
        Assert.True(Ui.Get(Function() Ui.Forms.setting.autoupdate_check.Checked))
        Ui.Run(Sub() Ui.Forms.setting.minim_tray.Checked = True)
        Ui.Settings.Save()
        Ui.Settings.Reload()
        Assert.Equal("True", Ui.Settings.minimtotray)
        ' closetotray was never set in this run, yet it reads back "False" and not empty, which
        ' rests on MySettings writing every value on each save.
        Assert.Equal("False", Ui.Settings.closetotray)
    End Sub

    <Fact>
    Sub RunAtStartup_WritesAndDeletesTheRunEntry()
        Dim run = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(runKey)
        Ui.Run(Sub()
                   ' Unticking first makes the tick a change even if the box started ticked, so
                   ' its handler runs.
                   page.winstartup_check.Checked = False
                   page.winstartup_check.Checked = True
               End Sub)
        ' The entry is named "Light Shutter" and holds the program's path.
        Assert.Equal(Application.ExecutablePath, run.GetValue("Light Shutter"))
        Ui.Run(Sub() page.winstartup_check.Checked = False)
        Assert.Null(run.GetValue("Light Shutter"))
        ' Where the entry cannot be written, the box does not stay ticked and the user is told.
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(runKey)
        ' Cleared so the check below proves that a message was shown now.
        Ui.LastMessage = Nothing
        ' The message box is modal, so its answer is set up before the tick.
        Ui.Answer("OK")
        Ui.Run(Sub() page.winstartup_check.Checked = True)
        Assert.NotNull(Ui.LastMessage)
        Assert.False(Ui.Get(Function() page.winstartup_check.Checked))
        Assert.Equal("False", Ui.Settings.winstartup)
    End Sub

    <Fact>
    Sub SettingsPage_ShowsTheCurrentVersion()
        Assert.Equal("2.0.0.0", Ui.Get(Function() page.version_lab4.Text))
    End Sub

End Class
