Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does; the default
''' forms of My.Forms belong to that thread.
''' </summary>
Friend Module Ui
    Private context As SynchronizationContext

    Private Sub Start()
        Dim ready As New ManualResetEventSlim()
        Dim loopThread As New Thread(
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

    ''' <summary>Runs the action on the forms' thread and waits for it, 30 s at most.</summary>
    Sub Run(ByVal action As Action)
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

    ''' <summary>Raises Click on a control, as a mouse click does.</summary>
    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ReadOnly Property Forms As Light_Shutter.My.MyProject.MyForms
        Get
            Return Light_Shutter.My.MyProject.Forms
        End Get
    End Property
End Module
