' Stand-in for the ad window that Mainpage_Load shows before the main window. Ads are not
' rebuilt here: this plain form closes itself as soon as it is shown, so the start goes on.
Public Class modern_ads
    Inherits System.Windows.Forms.Form

    Private Sub modern_ads_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Close()
    End Sub

End Class
