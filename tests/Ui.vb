Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does; the default
''' forms of My.Forms belong to that thread.
''' </summary>
Friend Module Ui
    Private context As SynchronizationContext
    Private loopThread As Thread

    ''' <summary>
    ''' Where Mono keeps the settings: a new folder each run, as on a machine where the program has
    ''' never run.
    ''' </summary>
    Friend ReadOnly SettingsHome As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", SettingsHome)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", SettingsHome)
    End Sub

    Private Sub Start()
        Dim ready As New ManualResetEventSlim()
        loopThread = New Thread(
            Sub()
                context = New WindowsFormsSynchronizationContext()
                ready.Set()
                Application.Run()
            End Sub)
        loopThread.IsBackground = True
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.Start()
        ready.Wait()
    End Sub

    ''' <summary>
    ''' Runs the action on the forms' thread and waits for it, 30 s at most; on that thread, as
    ''' from a dialog's fill, it runs at once.
    ''' </summary>
    Sub Run(ByVal action As Action)
        If Thread.CurrentThread Is loopThread Then action() : Return
        If context Is Nothing Then Start()
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        context.Post(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub, Nothing)
        If Not done.Wait(30000) Then Throw New TimeoutException("The forms' thread did not answer")
        If failure IsNot Nothing Then Throw New Exception("On the forms' thread", failure)
    End Sub

    Function [Get](Of T)(ByVal f As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = f())
        Return result
    End Function

    ''' <summary>Waits until the condition holds on the forms' thread, 10 s at most.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until [Get](condition)
            If Date.Now > deadline Then Throw New TimeoutException("Waited in vain")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Calls the protected method through which Windows Forms raises an event or hands on a key or
    ''' message, such as OnClick, OnMouseDown, ProcessDialogKey or WndProc.
    ''' </summary>
    Function Raise(ByVal target As Object, ByVal method As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Sub Click(ByVal target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>The text of the last dialog that Answer answered.</summary>
    Property LastMessage As String

    ''' <summary>
    ''' Answers the next modal dialog, once it opens, with the button of that text; fill, if
    ''' given, fills the dialog first.
    ''' </summary>
    Sub Answer(ByVal button As String, Optional ByVal fill As Action(Of Form) = Nothing)
        Run(Sub()
                Dim poll As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler poll.Tick,
                    Sub()
                        Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f.Controls.OfType(Of Button)().Any(Function(b) b.Text = button))
                        If dialog Is Nothing Then Return
                        poll.Dispose()
                        Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                        LastMessage = If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog)))
                        If fill IsNot Nothing Then fill(dialog)
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                    End Sub
                poll.Start()
            End Sub)
    End Sub

    ReadOnly Property Forms As Light_Shutter.My.MyProject.MyForms
        Get
            Return Light_Shutter.My.MyProject.Forms
        End Get
    End Property

    ReadOnly Property Settings As Light_Shutter.My.MySettings
        Get
            Return Light_Shutter.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Drops the forms of an earlier test and shows a new main window; autoupdate is the setting it starts with.</summary>
    Function FreshMain(Optional ByVal autoupdate As String = "False") As Light_Shutter.Mainpage
        Settings.autoupdate = autoupdate
        Run(Sub()
                Forms.Mainpage = Nothing
                Forms.preview = Nothing
                Forms.counter = Nothing
                Forms.setting = Nothing
                Forms.Hotkey_capture = Nothing
                Forms.before_close = Nothing
                Forms.modern_ads = Nothing
                Forms.Mainpage.Show()
            End Sub)
        Return [Get](Function() Forms.Mainpage)
    End Function

    Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Sub ClickLink(ByVal label As LinkLabel)
        Raise(label, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(label.Links(0)))
    End Sub
End Module
