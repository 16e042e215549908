Imports System.Net
Imports Light_Shutter

''' <summary>The update check, against a version text served on this machine.</summary>
Public Class UpdateTests
    Implements IDisposable

    Private Const Question = "The new version of Light Shutter is available. Do you want to update now?"
    Private Const Latest = "You already use the latest version now. Thanks for keeping up-to-date!"
    Private ReadOnly server As New HttpListener()
    ''' <summary>
    ''' The text the server sends back for every request; a test changes it before its check.
    ''' </summary>
    Private served As String = "2.1.0.0"
    ''' <summary>
    ''' Counts the requests served, so a test can see whether a check reached the server.
    ''' </summary>
    Private requests As Integer

    Sub New()
        ' Each test gets a port found free, and updateurl points the program at it.
        Dim port = Ui.FreePort()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        server.BeginGetContext(AddressOf Serve, Nothing)
        Ui.Settings.updateurl = "http://127.0.0.1:" & port & "/light_shutter_updater.txt"
    End Sub

    ''' <summary>
    ''' Answers one request, then starts waiting for the next, so the server serves any number of
    ''' checks; errors of the two kinds caught, as from a listener that Dispose has closed, end the
    ''' loop quietly.
    ''' </summary>
    Private Sub Serve(ByVal request As IAsyncResult)
        Try
            Dim context = server.EndGetContext(request)
            requests += 1
            Dim body = System.Text.Encoding.UTF8.GetBytes(served)
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
            server.BeginGetContext(AddressOf Serve, Nothing)
        Catch ex As ObjectDisposedException
        Catch ex As HttpListenerException
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Close()
    End Sub

    Private Sub Check(ByVal answer As String, ByVal userAction As Action)
        ' Answer is set up before the action because the message box is modal and holds the forms'
        ' thread until it is answered.
        Ui.Answer(answer)
        Ui.Run(userAction)
    End Sub

    <Fact>
    Sub NewerVersion_BringsTheQuestionAndIsKept()
        Dim main = Ui.FreshMain()
        Check("No", Sub() Ui.ClickLink(main.updatelink))
        Assert.Equal(Question, Ui.LastMessage)
        ' A newer version that is found is written into the newversion label.
        Assert.Equal("2.1.0.0", Ui.Get(Function() main.newversion.Text))
        Ui.Run(Sub()
                   ' The label is put back so that the settings button's check has to write it
                   ' again.
                   main.newversion.Text = "2.0.0.0"
                   Ui.Forms.setting.Show()
               End Sub)
        Check("No", Sub() Ui.Forms.setting.update_butt.PerformClick())
        Assert.Equal(Question, Ui.LastMessage)
        Assert.Equal("2.1.0.0", Ui.Get(Function() main.newversion.Text))
    End Sub

    <Fact>
    Sub SameVersion_SaysItIsTheLatestAndIsKept()
        Dim main = Ui.FreshMain()
        served = "2.0.0.0"
        ' The label is set to another version first, so the check is seen to write the served one
        ' back.
        Ui.Run(Sub() main.newversion.Text = "2.1.0.0")
        Check("OK", Sub() main.Updates_con.PerformClick())
        Assert.Equal(Latest, Ui.LastMessage)
        Assert.Equal("2.0.0.0", Ui.Get(Function() main.newversion.Text))
        Ui.Run(Sub()
                   main.newversion.Text = "2.1.0.0"
                   Ui.Forms.setting.Show()
               End Sub)
        Check("OK", Sub() Ui.Forms.setting.update_butt.PerformClick())
        Assert.Equal(Latest, Ui.LastMessage)
        Assert.Equal("2.0.0.0", Ui.Get(Function() main.newversion.Text))
    End Sub

    <Fact>
    Sub Versions_CompareByTheirNumbers()
        Dim main = Ui.FreshMain()
        Ui.Run(Sub() Ui.Forms.setting.Show())
        For Each userAction As Action In {Sub() Ui.ClickLink(main.updatelink), Sub() Ui.Forms.setting.update_butt.PerformClick()}
            ' 10 is above 2, though "1" sorts before "2"; a closing line break is no part of the version.
            served = "10.0.0.0"
            Check("No", userAction)
            Assert.Equal(Question, Ui.LastMessage)
            served = "2.0.0.0" & vbLf
            Check("OK", userAction)
            Assert.Equal(Latest, Ui.LastMessage)
        Next
    End Sub

    <Fact>
    Sub NothingListening_NoMessageAndTheLabelStays()
        Dim main = Ui.FreshMain()
        ' A port found free has nothing listening once the probe has stopped.
        Ui.Settings.updateurl = "http://127.0.0.1:" & Ui.FreePort() & "/light_shutter_updater.txt"
        ' A message box would hold the forms' thread, and Run would time out.
        Ui.Run(Sub() Ui.ClickLink(main.updatelink))
        ' Without a reply, the label keeps the version it started with.
        Assert.Equal("2.0.0.0", Ui.Get(Function() main.newversion.Text))
    End Sub

    <Fact>
    Sub AutomaticCheck_RunsAtTheStartOnlyWhenItsSettingIsTrue()
        ' Set up before FreshMain, since the question comes while the main window starts.
        Ui.Answer("No")
        Ui.LastMessage = Nothing
        Ui.FreshMain(autoupdate:="True")
        Assert.Equal(Question, Ui.LastMessage)
        ' Each test has its own server, so this one request is the start's check; a start with the
        ' setting False adds none.
        Assert.Equal(1, requests)
        Ui.FreshMain(autoupdate:="False")
        Assert.Equal(1, requests)
    End Sub

End Class
