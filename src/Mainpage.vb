' Main window of a screen-capture tool: a borderless form dragged by a timer that follows the
' cursor, which can hide behind a tray icon. A capture starts from the Alt+Q global hotkey
' registered at load and answered in WndProc, from the tray menu, from the capture button (which
' counts down in tenths of a second on the counter form), or from Enter (which waits one long
' timer tick). Each path ends in takescreenshot, which copies the primary screen into the preview
' form. The fields time, max and seconds are shared by the countdown and the numbox handlers, so
' cap or ProcessDialogKey has to set them before countdown starts.
Imports System.IO
Imports System.Net
Public Class Mainpage
#Region " Drag Move and minimize"
    ''' <summary>
    ''' loc and cur hold the window location and cursor position of the last sample; each drag step
    ''' moves the window by how far the cursor has gone since then.
    ''' </summary>
    Dim loc As New Point
    Dim cur As New Point(Cursor.Position)
    ''' <summary>
    ''' Adds the bit &amp;H20000 to the window class style; CreateParams is read when the window
    ''' handle is created, so the style is in place from the start.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H20000
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Called after every move and at both ends of a drag, so each timer tick measures the cursor's
    ''' movement from a fresh starting point rather than from where the drag began.
    ''' </summary>
    Private Sub refpositions()
        loc = Me.Location
        cur = Cursor.Position
    End Sub
    Private Sub mover_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Mover.Tick
        ' Keeps the gap between window and cursor fixed: with loc (100,100), cur (150,120) and the
        ' cursor now at (160,125), the window moves to (110,105), so the spot that was grabbed
        ' stays under the pointer.
        Me.Location = (loc - cur) + Cursor.Position
        refpositions()
    End Sub
    ''' <summary>
    ''' Pressing on the border, title label or title picture starts the drag; sampling here keeps
    ''' the first tick from jumping the window by movement made before the press.
    ''' </summary>
    Private Sub me_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles border.MouseDown, name_lab.MouseDown, name_pic.MouseDown
        Mover.Start()
        refpositions()
    End Sub
    ''' <summary>
    ''' Releasing ends the drag; the last sample leaves loc and cur matching where the window
    ''' stopped.
    ''' </summary>
    Private Sub me_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles border.MouseUp, name_lab.MouseUp, name_pic.MouseUp
        Mover.Stop()
        refpositions()
    End Sub

#End Region

#Region " Buttons and Others"
    Private Sub minimbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles minimbutt.Click
        ' The setting is kept as text, so only the exact string "True" sends the window to the
        ' tray; any other value minimizes it normally. In tray mode the icon appears, this window
        ' hides, and Hotkey_capture is shown and focused in its place.
        If My.Settings.minimtotray = "True" Then
            noty.Visible = True
            Me.Hide()
            Hotkey_capture.Show()
            Hotkey_capture.Focus()
        Else
            WindowState = FormWindowState.Minimized
        End If
    End Sub
    Private Sub closebutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles closebutt.Click
        ' Same tray rule as minimbutt_Click, read from the closetotray setting.
        If My.Settings.closetotray = "True" Then
            noty.Visible = True
            Me.Hide()
            Hotkey_capture.Show()
            Hotkey_capture.Focus()
        Else
            ' The window is hidden rather than closed; before_close closes it when it closes
            ' itself, and FormClosing then releases the hotkey.
            Me.Hide()
            before_close.Show()
        End If
    End Sub
    ' Pin code
    Private Sub pinbutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pinbutt.MouseUp
        ' These buttons share a pattern: grey 75 while hovered or after release, lighter grey 110
        ' while pressed, and transparent once the pointer leaves; the close button uses red shades
        ' instead.
        pinbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub
    Private Sub pinbutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pinbutt.MouseDown
        pinbutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub
    Private Sub pinbutt_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles pinbutt.MouseHover
        pinbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub
    Private Sub pinbutt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles pinbutt.MouseLeave
        pinbutt.BackColor = Color.Transparent
    End Sub
    ' minimize code
    Private Sub minimbutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles minimbutt.MouseUp
        minimbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub
    Private Sub minimbutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles minimbutt.MouseDown
        minimbutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub
    Private Sub minimbutt_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles minimbutt.MouseHover
        minimbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub
    Private Sub minimbutt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles minimbutt.MouseLeave
        minimbutt.BackColor = Color.Transparent
    End Sub
    ' close code
    Private Sub closebutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles closebutt.MouseUp
        closebutt.BackColor = Color.FromArgb(255, 230, 0, 0)
    End Sub
    Private Sub closebutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles closebutt.MouseDown
        closebutt.BackColor = Color.FromArgb(255, 200, 25, 25)
    End Sub

    Private Sub closebutt_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles closebutt.MouseHover
        closebutt.BackColor = Color.FromArgb(255, 230, 0, 0)
    End Sub

    Private Sub closebutt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles closebutt.MouseLeave
        closebutt.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' time and max count tenths of a second; seconds is a scratch Double shared by all the
    ''' numbox handlers.
    ''' </summary>
    Dim time As Integer
    Dim max As Integer
    Dim seconds As Double
    ''' <summary>
    ''' Parses tm into seconds by VB's implicit text-to-Double conversion, which throws on text that
    ''' is not a number; such text is treated as "0".
    ''' </summary>
    Public Sub cap(ByVal tm As String)
        'check for number
        Try
            seconds = tm
        Catch ex As Exception
            tm = "0"
            seconds = tm
        End Try
        ' Zero sets max and time to 0, so countdown_Tick captures on its first tick, about 100 ms
        ' after start.
        If tm = "0" Then
            max = 0
            time = max
        ElseIf tm = "" Then
            max = 0
            time = max
        Else
            Try
                ' Seconds become tenths, so 2.5 gives 25. A value too large for Integer throws;
                ' the messages are shown and no countdown starts.
                max = (seconds * 10)
                ' The Double-to-Integer conversion rounds, so 0.34 seconds gives 3 tenths. time
                ' starts equal to max; countdown_Tick counts time down while max keeps the start
                ' value.
                time = max
            Catch ex As Exception
                MsgBox(ex.ToString)
                MsgBox("Please put the number in the Time box", MsgBoxStyle.Critical, "Error!")
                Exit Sub
            End Try

        End If
        ' The main window and preview are hidden before counting so neither is on screen at
        ' capture time. The counter form then shows time/10, so 25 displays as 2.5.
        Me.Hide()
        preview.Hide()
        noty.Visible = True
        counter.Show()
        counter.countbox.Text = Val(time / 10)
        ' Each tick removes one tenth, so the Interval goes back to 100 ms after Enter's single
        ' tick set by ProcessDialogKey.
        countdown.Interval = 100
        countdown.Start()
    End Sub
    Private Sub capbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles caplab.Click, capbutt.Click
        cap(numbox.Text)
    End Sub
    ''' <summary>
    ''' Copies only the primary screen's bounds into a 32-bit ARGB bitmap, so other monitors are not
    ''' captured; the bitmap becomes the preview's picture. Any exception in these steps is caught
    ''' and ignored without a message.
    ''' </summary>
    Public Sub takescreenshot()
        Try
            Dim s As Rectangle = Screen.PrimaryScreen.Bounds
            Dim b As Bitmap = New Bitmap(s.Width, s.Height, Drawing.Imaging.PixelFormat.Format32bppArgb)
            Dim scr As Graphics = Graphics.FromImage(b)
            scr.CopyFromScreen(s.X, s.Y, 0, 0, s.Size, CopyPixelOperation.SourceCopy)
            preview.Show()
            preview.screenpic.Image = (b)
            ' A new capture counts as unsaved, even in a preview whose last picture was saved.
            preview.refit()
            preview.Focus()
            Form.ActiveForm.Activate()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs every Interval while countdown is on. With cap's 100 ms interval and max 25, time falls
    ''' by one each tick from 25 to 0 over 25 ticks, and the 26th tick, about 2.6 seconds after
    ''' start, takes the capture.
    ''' </summary>
    Private Sub countdown_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles countdown.Tick
        ' The tray icon and counter are removed before the capture, and this window is shown only
        ' afterwards, so none of them appear in the image. DoEvents sends the removal to the screen,
        ' and the pause lets a window manager take the counter's frame away too.
        If time = 0 Then
            countdown.Stop()
            noty.Visible = False
            counter.Close()
            Application.DoEvents()
            Threading.Thread.Sleep(100)
            takescreenshot()
            Me.Show()
            ' Puts the tray tooltip back in place of the countdown message.
            noty.Text = "Light Shutter"
        Else
            ' Both branches take one tenth off time and show the remaining seconds in the tray
            ' tooltip and on the counter, so 24 reads "2.4 seconds left".
            If time = max Then
                time = time - 1
                noty.Text = (time / 10) & " seconds left before capture the screen"
                counter.countbox.Text = Val(time / 10)
            Else
                time = time - 1
                noty.Text = (time / 10) & " seconds left before capture the screen"
                counter.countbox.Text = Val(time / 10)
            End If
        End If
    End Sub
    Private Sub Exitcon_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing raises FormClosing, which releases the hotkey and hides the tray icon.
        Me.Close()
    End Sub
    Private Sub Creditcon_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Selects page 0 of setting.controller before showing setting; the page-1 handlers below
        ' follow the same pattern.
        setting.controller.SelectedIndex = 0
        setting.Show()
    End Sub
    Dim myblack = Color.FromArgb(255, 30, 30, 30)
    Dim mygray = Color.FromArgb(255, 210, 210, 210)
    Dim mywhite = Color.FromArgb(255, 245, 245, 245)
    ''' <summary>
    ''' Label and panel are wired together, so pressing either gives the dark background with
    ''' near-white text; release restores light grey and black.
    ''' </summary>
    Private Sub capbutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles caplab.MouseDown, capbutt.MouseDown
        capbutt.BackColor = myblack
        caplab.ForeColor = mywhite
    End Sub

    Private Sub capbutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles caplab.MouseUp, capbutt.MouseUp
        capbutt.BackColor = mygray
        caplab.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Reads numbox the same way as cap, so non-numeric text first becomes "0". Adding one keeps
    ''' any fraction, so "2.5" becomes "3.5". Assigning Text raises numbox_TextChanged, which checks
    ''' the new value again.
    ''' </summary>
    Private Sub nextbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles nextbutt.Click
        Try
            seconds = numbox.Text
        Catch ex As Exception
            numbox.Text = "0"
            seconds = numbox.Text
        End Try
        numbox.Text = seconds + 1
    End Sub

    ''' <summary>
    ''' Values at or below zero stay at "0". A value between 0 and 1 still drops below zero (0.5
    ''' becomes -0.5), and numbox_TextChanged then puts "0" back.
    ''' </summary>
    Private Sub backbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles backbutt.Click
        Try
            seconds = numbox.Text
        Catch ex As Exception
            numbox.Text = "0"
            seconds = numbox.Text
        End Try
        If seconds < 0 Or seconds = 0 Then
            numbox.Text = "0"
        Else
            numbox.Text = seconds - 1
        End If

    End Sub
    ''' <summary>
    ''' Left arrow repeats backbutt_Click. Right arrow uses Val instead of the throwing conversion,
    ''' so it reads only leading digits: "3abc" gives 4 and "abc" gives 1.
    ''' </summary>
    Private Sub numbox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles numbox.KeyDown
        If e.KeyCode = Keys.Left Then
            Try
                seconds = numbox.Text
            Catch ex As Exception
                numbox.Text = "0"
                seconds = numbox.Text
            End Try

            If seconds < 0 Or seconds = 0 Then
                numbox.Text = "0"
            Else
                numbox.Text = seconds - 1
            End If
        ElseIf e.KeyCode = Keys.Right Then
            seconds = Val(numbox.Text)
            numbox.Text = seconds + 1
        End If
    End Sub
    ''' <summary>
    ''' Runs after every edit, including those made by the other handlers. Empty, non-numeric, zero
    ''' or negative text is replaced by "0", so clearing the box shows 0 at once. The outer Try
    ''' swallows anything thrown by that replacement, which raises this handler again.
    ''' </summary>
    Private Sub numbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles numbox.TextChanged
        Try
            Try
                seconds = numbox.Text
            Catch ex As Exception
                numbox.Text = "0"
                seconds = numbox.Text
            End Try
            If seconds < 0 Or seconds = 0 Then
                numbox.Text = "0"
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the Click step so each click of a fast double click counts, for a control that
    ''' raises DoubleClick in place of a second Click.
    ''' </summary>
    Private Sub nextbutt_DoubleClick(sender As System.Object, e As System.EventArgs) Handles nextbutt.DoubleClick
        Try
            seconds = numbox.Text
        Catch ex As Exception
            numbox.Text = "0"
            seconds = numbox.Text
        End Try
        numbox.Text = seconds + 1
    End Sub

    ''' <summary>
    ''' Same as backbutt_Click, for the second click of a double click.
    ''' </summary>
    Private Sub backbutt_DoubleClick(sender As System.Object, e As System.EventArgs) Handles backbutt.DoubleClick
        Try
            seconds = numbox.Text
        Catch ex As Exception
            numbox.Text = "0"
            seconds = numbox.Text
        End Try
        If seconds < 0 Or seconds = 0 Then
            numbox.Text = "0"
        Else
            numbox.Text = seconds - 1
        End If
    End Sub
    Private Sub backbutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles backbutt.MouseDown
        ' nextbutt and backbutt turn silver while pressed, light grey on hover and release, and
        ' transparent when the pointer leaves.
        backbutt.BackColor = Color.Silver
    End Sub
    Private Sub backbutt_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles backbutt.MouseHover
        backbutt.BackColor = mygray
    End Sub

    Private Sub backbutt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles backbutt.MouseLeave
        backbutt.BackColor = Color.Transparent
    End Sub
    Private Sub nextbutt_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles nextbutt.MouseDown
        nextbutt.BackColor = Color.Silver
    End Sub
    Private Sub nextbutt_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles nextbutt.MouseHover
        nextbutt.BackColor = mygray
    End Sub

    Private Sub nextbutt_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles nextbutt.MouseLeave
        nextbutt.BackColor = Color.Transparent
    End Sub
    Private Sub roombutt_Click(ByVal sender As Object, ByVal e As EventArgs)
        setting.controller.SelectedIndex = 1
        setting.Show()
    End Sub
#End Region

#Region " Loading Form"
    ''' <summary>
    ''' Hides setting and this window, then shows modern_ads as a modal dialog. ShowDialog blocks
    ''' until that dialog closes, so the hotkey registration and the update check come only after
    ''' it.
    ''' </summary>
    Private Sub Mainpage_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        setting.Hide()
        Me.Hide()
        modern_ads.ShowDialog()

        ' Id 1 must match the "1" case in WndProc and the id passed to UnregisterHotKey. Asc("Q")
        ' is 81, the virtual-key code for Q. The return, 0 when the registration fails, for example
        ' when another program already holds Alt+Q, is not checked.
        RegisterHotKey(Me.Handle, 1, KEY_ALT, Asc("Q"))
        ' Compared as text, so only "True" starts the check at load; when offline, the check still
        ' shows its not-connected message.
        If My.Settings.autoupdate = "True" Then
            CheckForUpdates()
        End If

    End Sub
    ''' <summary>
    ''' KEY_ALT is MOD_ALT, and WM_HOTKEY is the number of the hotkey message.
    ''' </summary>
    Public Const KEY_ALT = &H1
    Public Const WM_HOTKEY = &H312
    ''' <summary>
    ''' Handles every message. A WM_HOTKEY whose WParam, the hotkey id, reads "1" triggers an
    ''' immediate capture with no countdown, and the message is still passed to the base handler.
    ''' The whole body sits in a Try with an empty Catch, so an exception from the capture or from
    ''' the base handler is swallowed.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Try
            If m.Msg = WM_HOTKEY Then
                Select Case m.WParam.ToString()
                    Case "1"
                        takescreenshot()
                End Select
            End If
            MyBase.WndProc(m)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub morelink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles morelink.LinkClicked
        ' Same as Settings_con_Click, without moving the focus.
        setting.Show()
        setting.controller.SelectedIndex = 0
    End Sub
    Public Sub CheckForUpdates()

        ' Only this case reports a network problem; a network that is up but cannot reach the
        ' server falls to the empty Catch.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("Sorry! Your internet is not connected. Please connect to the internet before check for updates.", MsgBoxStyle.Exclamation, "Light Shutter: Updater")
        Else
            Try
                Dim request As HttpWebRequest = DirectCast(WebRequest.Create(My.Settings.updateurl), HttpWebRequest)
                Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)
                Dim sr As StreamReader = New StreamReader(response.GetResponseStream())
                Dim newestversion As String = sr.ReadToEnd()
                newversion.Text = newestversion
                Dim currentversion As String = Application.ProductVersion
                sr.Close()
                ' The versions are compared by their numbers, so 2.10 is above 2.9; a line break
                ' around the server text does not count.
                If New Version(newestversion.Trim()) > New Version(currentversion) Then
                    Dim yes As MsgBoxResult = MsgBox("The new version of Light Shutter is available. Do you want to update now?", MsgBoxStyle.YesNo, "Light Shutter: Updater")
                    If yes = vbYes Then
                        Process.Start("http://blog.example/p/light-shutter.html")
                    End If
                Else
                    MsgBox("You already use the latest version now. Thanks for keeping up-to-date!", MsgBoxStyle.Information, "Light Shutter: Updater")
                End If
            Catch ex As Exception
            End Try
        End If

    End Sub
    Private Sub updatelink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles updatelink.LinkClicked
        CheckForUpdates()
    End Sub
    Private Sub creditlink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles creditlink.LinkClicked
        setting.Show()
        setting.controller.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Both Win32 functions return nonzero on success and zero on failure.
    ''' </summary>
    Public Declare Function RegisterHotKey Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal id As Int32, ByVal fsModifiers As Int32, ByVal vk As Int32) As Int32
    Public Declare Function UnregisterHotKey Lib "User32.dll" (ByVal hwnd As IntPtr, ByVal id As Int32) As Int32
    ''' <summary>
    ''' Enter sets a single tick of a seconds and reuses the current time value. With time at 0,
    ''' numbox 3 means a 3000 ms wait, then a capture. Enter returns False, so the key is not marked
    ''' handled; other keys get the form's own handling, such as Tab moving the focus.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        ' Enter starts the capture timer; any other key goes to the base handler.
        Select Case keyData
            Case Keys.Enter
                Try
                    seconds = numbox.Text
                Catch ex As Exception
                    numbox.Text = "0"
                    seconds = numbox.Text
                End Try
                ' The zero test is on the text, which numbox_TextChanged keeps at "0" for empty or
                ' non-positive input; a zero time then waits 100 ms.
                If numbox.Text = "0" Then
                    countdown.Interval = 100
                Else
                    ' Seconds become milliseconds, so 3 gives 3000 and 0.5 gives 500; the Double
                    ' result is rounded to an Integer for Interval.
                    countdown.Interval = (seconds * 1000)
                End If
                ' Unlike cap, this path does not show the counter form; only the tray icon appears
                ' while waiting.
                Me.Hide()
                preview.Hide()
                noty.Visible = True
                countdown.Start()
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select

    End Function

    Private Sub Exit_con_Click(ByVal sender As Object, ByVal e As EventArgs)
        noty_con.Hide()
    End Sub

    Private Sub Cancel_con_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Stops the countdown and zeroes time and max, so a later Enter start captures on its
        ' first tick; the counter form is left open.
        countdown.Stop()
        time = 0
        max = 0
        Me.Show()
        noty.Visible = False
    End Sub
    Private Sub fbbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles fbbutt.Click
        ' Each of these four buttons hands a fixed web address to Process.Start, which opens it in
        ' the default browser.
        Process.Start("https://www.facebook.com/examplepage")
    End Sub
    Private Sub bloggerbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bloggerbutt.Click
        Process.Start("https://blog.example")
    End Sub
    Private Sub twitterbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles twitterbutt.Click
        Process.Start("https://twitter.com/exampledev")
    End Sub

    Private Sub youtubebutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles youtubebutt.Click
        Process.Start("https://www.youtube.com/user/ExampleChannel")
    End Sub

    Private Sub nextbutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles nextbutt.MouseUp
        nextbutt.BackColor = mygray
    End Sub

    Private Sub backbutt_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles backbutt.MouseUp
        backbutt.BackColor = mygray
    End Sub

    Private Sub Cancel_con_Click_1(ByVal sender As Object, ByVal e As EventArgs)
        ' Stops the countdown, removes the tray icon and closes the counter form, leaving time and
        ' max as they are.
        countdown.Stop()
        noty.Visible = False
        counter.Close()
        Me.Show()
    End Sub

    Private Sub pinbutt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pinbutt.Click
        ' Goes to the tray the same way the minimize and close buttons do in tray mode, whatever
        ' the settings say.
        noty.Visible = True
        Me.Hide()
        Hotkey_capture.Show()
        Hotkey_capture.Focus()
    End Sub

    Private Sub noty_doubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles noty.MouseDoubleClick
        ' Double-clicking the tray icon brings the window back and removes the icon;
        ' Launch_con_Click does the same from the tray menu.
        Me.Show()
        noty.Visible = False
        Me.Focus()
    End Sub

    Private Sub cap_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cap_con.Click
        ' Captures at once from the tray menu, without a countdown and without hiding or showing
        ' this window.
        takescreenshot()
    End Sub

    Private Sub Launch_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Launch_con.Click
        Me.Show()
        noty.Visible = False
        Me.Focus()
    End Sub

    Private Sub Close_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Close_con.Click
        ' Same as the close button when closetotray is not "True".
        Me.Hide()
        before_close.Show()
    End Sub

    Private Sub Settings_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Settings_con.Click
        ' Shows page 0 of setting and gives it focus; Abouts_con_Click does the same for page 1.
        setting.Show()
        setting.controller.SelectedIndex = 0
        setting.Focus()
    End Sub

    Private Sub Updates_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Updates_con.Click
        ' Manual check from the tray menu, with the same messages as the check at load.
        CheckForUpdates()
    End Sub

    Private Sub Abouts_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Abouts_con.Click
        setting.Show()
        setting.controller.SelectedIndex = 1
        setting.Focus()
    End Sub

    Private Sub more_con_Click(ByVal sender As Object, ByVal e As EventArgs) Handles more_con.Click
        Process.Start("https://blog.example")
    End Sub

    Private Sub Mainpage_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' This releases the id 1 hotkey registered in Mainpage_Load. It has to run while Handle is
        ' still valid. The tray icon is hidden too, as Mono cannot remove a shown one once it has
        ' closed its connection to the display.
        UnregisterHotKey(Me.Handle, 1)
        noty.Visible = False
    End Sub
#End Region
End Class
