''' <summary>
''' Closes the form after one tick of the closer timer, which starts on load and is stopped before
''' the form closes.
''' </summary>
Public Class Hotkey_capture

    Private Sub Hotkey_capture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        closer.Start()
    End Sub

    Private Sub closer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closer.Tick
        closer.Stop()
        Me.Close()
    End Sub

End Class
