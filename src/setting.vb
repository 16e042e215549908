' Settings form that mirrors four tray, start-up and update options between check boxes and
' My.Settings, keeps a Run registry entry in step with the start-up box, and checks a server for a
' newer version. Load copies each stored value into its box, and each CheckedChanged handler
' writes the box back, so the two stay paired. CheckForUpdates downloads a version string, shows
' it on Mainpage's newversion label and compares it with the running version. The remaining
' handlers open fixed web pages or the blog link's text.
Imports System.IO
Imports System.Net

Public Class setting

    Dim myblack = Color.FromArgb(255, 30, 30, 30)
    Dim mygray = Color.FromArgb(255, 220, 220, 220)
    Dim mywhite = Color.FromArgb(255, 245, 245, 245)

    Private Sub setting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each assignment that changes a box raises its CheckedChanged handler below, so a stored
        ' start-up choice rewrites the Run entry whenever the form opens.
        minim_tray.Checked = My.Settings.minimtotray.ToString
        close_tray.Checked = My.Settings.closetotray.ToString
        winstartup_check.Checked = My.Settings.winstartup.ToString
        autoupdate_check.Checked = My.Settings.autoupdate.ToString
        ' Shows whatever Mainpage's label holds, which is the last text CheckForUpdates fetched,
        ' or the label's own text if no check has run.
        version_lab2.Text = Mainpage.newversion.Text
        version_lab4.Text = Application.ProductVersion
    End Sub

    Private Sub close_tray_CheckedChanged(sender As Object, e As EventArgs) Handles close_tray.CheckedChanged
        ' Checked is stored as "True" or "False" text, and Load converts that text back when it is
        ' assigned to Checked.
        My.Settings.closetotray = close_tray.Checked.ToString
    End Sub

    Private Sub minim_tray_CheckedChanged(sender As Object, e As EventArgs) Handles minim_tray.CheckedChanged
        My.Settings.minimtotray = minim_tray.Checked.ToString
    End Sub

    Private Sub winstartup_check_CheckedChanged(sender As Object, e As EventArgs) Handles winstartup_check.CheckedChanged
        My.Settings.winstartup = winstartup_check.Checked.ToString
        If winstartup_check.Checked = True Then
            Try
                ' Needs write access to the machine-wide Run key; on any failure, including a
                ' missing key, the box is unticked, which saves the setting as off, and the user
                ' is told.
                My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).SetValue(Application.ProductName, Application.ExecutablePath)
            Catch ex As Exception
                ' Unticking here raises this handler again, so the Else branch also tries to
                ' remove the value before the message appears.
                winstartup_check.Checked = False
                MsgBox("Light Shutter could not be set to start with the system. " & ex.Message, MsgBoxStyle.Exclamation, "Light Shutter")
            End Try
        Else
            Try
                ' Any failure, such as no write access or no existing value, is ignored, so
                ' turning the option off never reports an error.
                My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(Application.ProductName)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub autoupdate_check_CheckedChanged(sender As Object, e As EventArgs) Handles autoupdate_check.CheckedChanged
        My.Settings.autoupdate = autoupdate_check.Checked.ToString
    End Sub

    Sub CheckForUpdates()
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Sorry! Your internet is not connected. Please connect to the internet before check for updates.", MsgBoxStyle.Exclamation, "Light Shutter: Updater")
        Else
            ' Any request, response or read failure is shown in a message.
            Try
                ' The address comes from settings, and the whole response body is read as the
                ' version text.
                Dim req As HttpWebRequest = WebRequest.Create(My.Settings.updateurl)
                Dim res As HttpWebResponse = req.GetResponse()
                Dim reader As StreamReader = New StreamReader(res.GetResponseStream)
                Dim newversion As String = reader.ReadToEnd()
                ' The label is set before parsing, so it shows the server text even when the
                ' comparison below fails.
                Mainpage.newversion.Text = newversion
                ' Version compares field by field, so "1.2.10" beats "1.2.9", while text order
                ' would put "1.2.10" first. Text that does not parse as a version throws and ends
                ' in the catch message.
                Dim currentversion As String = Application.ProductVersion
                reader.Close()
                ' Compared by their numbers, with no line break around the server text.
                If New Version(newversion.Trim()) > New Version(currentversion) Then
                    If MsgBox("The new version of Light Shutter is available. Do you want to update now?", MsgBoxStyle.YesNo, "Light Shutter: Updater") = MsgBoxResult.Yes Then
                        Process.Start("http://devstudio.example/p/light-shutter.html")
                    End If
                Else
                    MsgBox("You already use the latest version now. Thanks for keeping up-to-date!", MsgBoxStyle.Information, "Light Shutter: Updater")
                End If
            Catch ex As Exception
                MsgBox("Could not check for updates. " & ex.Message, MsgBoxStyle.Exclamation, "Light Shutter: Updater")
            End Try
        End If
    End Sub

    Private Sub update_butt_Click(sender As Object, e As EventArgs) Handles update_butt.Click
        CheckForUpdates()
    End Sub

    Private Sub bloglink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles bloglink.LinkClicked
        ' The link's visible text is used as the address.
        Process.Start(bloglink.Text)
    End Sub

    Private Sub melrolin_logo_Click(sender As Object, e As EventArgs) Handles melrolin_logo.Click
        Process.Start("https://devstudio.example")
    End Sub

    ''' <summary>
    ''' Each of these handlers serves a picture, a label and a button, so all three open the same
    ''' page.
    ''' </summary>
    Private Sub fb_lab_Click(sender As Object, e As EventArgs) Handles fb_pic.Click, fb_lab.Click, fb_butt.Click
        Process.Start("https://www.facebook.com/exampledevstudio")
    End Sub

    Private Sub youtube_lab_Click(sender As Object, e As EventArgs) Handles youtube_pic.Click, youtube_lab.Click, youtube_butt.Click
        Process.Start("https://www.youtube.com/user/ExampleDevStudio")
    End Sub

    Private Sub dev_twitter_lab_Click(sender As Object, e As EventArgs) Handles dev_twitter_pic.Click, dev_twitter_lab.Click, dev_twitter_butt.Click
        Process.Start("https://twitter.com/ExampleDeveloper")
    End Sub

    Private Sub blogger_lab_Click(sender As Object, e As EventArgs) Handles blogger_pic.Click, blogger_lab.Click, blogger_butt.Click
        Process.Start("http://devstudio.example/p/downloads.html")
    End Sub

    Private Sub dev_fb_lab_Click(sender As Object, e As EventArgs) Handles dev_fb_pic.Click, dev_fb_lab.Click, dev_fb_butt.Click
        Process.Start("https://www.facebook.com/example.developer")
    End Sub
End Class
