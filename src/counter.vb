''' <summary>
''' Keeps a number box centered horizontally on this form, normalizing its text to an integer and
''' re-centering on every change, while the cancel link stops Mainpage.countdown, hides
''' Mainpage.noty, shows Mainpage again and closes this form.
''' </summary>
Public Class counter
    Dim px As Integer
    Dim seconds As Integer

    'For centralizing the text
    Sub centertext()
        ' Width is 200 here, so (200 - 41) / 2 = 79.5 rounds to 80.
        px = (Me.Width - countbox.Width) / 2
        Dim loc As New Point(px, 20)
        countbox.Location = loc
    End Sub

    Private Sub countbox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles countbox.TextChanged
        ' Round-trips through Integer, so "05" becomes "5"; non-numeric text throws.
        seconds = countbox.Text
        countbox.Text = seconds
        centertext()
    End Sub

    Private Sub counter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Centers once at load, so the box is placed even before any text change.
        centertext()
    End Sub

    Private Sub cancellink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cancellink.LinkClicked
        Mainpage.countdown.Stop()
        Mainpage.noty.Visible = False
        Mainpage.Show()
        ' Mainpage is shown before this form closes.
        Me.Close()
    End Sub
End Class
