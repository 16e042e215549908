Public Class before_close

    Private Sub closebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closebutt.Click
        Me.Close()
    End Sub

    ' Closing this window, by its button or its close box, closes the main window, and with it
    ' the program.
    Private Sub before_close_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Mainpage.Close()
    End Sub

End Class
