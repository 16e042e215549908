' Shows a captured screenshot in a picture box inside a scrolling panel and lets the user crop,
' turn, mirror and save it. Pressing the left button on the picture records a start corner,
' dragging draws a rectangle and sets state to "good", and crop() copies that region into a new
' bitmap. Every edit ends in refit(), which sizes the box to the image and marks the picture
' unsaved, while save() writes the chosen format and marks it saved. Closing prompts while the
' picture is unsaved, and ProcessDialogKey maps keyboard shortcuts to the same edits the buttons
' perform.
Imports System.Drawing.Drawing2D
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.Drawing.Image
Imports System.Drawing.Imaging
Imports System.ComponentModel.Design
Imports System.IO.Ports
Imports System.Runtime.InteropServices.Marshal
Imports System.Text
Imports Microsoft.Win32


''' <summary>
''' The crop fields below are shared across the mouse handlers and crop(), so a drag must come
''' before a crop for the rectangle to be meaningful.
''' </summary>
Public Class preview
    Dim degree As String
    Dim cropBitmap As Bitmap 'the bitmap used for crop 
    Private myblack = Color.FromArgb(255, 30, 30, 30)
    Private mygray = Color.FromArgb(255, 220, 220, 220)
    Private mywhite = Color.FromArgb(255, 245, 245, 245)
    ''' <summary>
    ''' These are picture-box client coordinates. They count as image pixels because the box is kept
    ''' at the image size. They keep their values until the next left press, so a later crop reuses
    ''' the last drag.
    ''' </summary>
    Dim cropX As Integer 'the x & y coordinates of mouse down event
    Dim cropY As Integer
    ''' <summary>
    ''' Set in MouseMove as the current position minus the start. A drag from (10,20) to (110,70)
    ''' gives 100x50, and a drag up or to the left gives negative values.
    ''' </summary>
    Dim cropWidth As Integer 'height & width of the drawn rectangle
    Dim cropHeight As Integer
    ''' <summary>
    ''' 0 means not saved since the capture or the last edit. save() sets it to 1, and each edit,
    ''' through refit(), back to 0.
    ''' </summary>
    Dim savecheck As Integer = 0
    ''' <summary>
    ''' "" means no rectangle has been drawn since load or since the last crop. Any left-button move
    ''' sets it to "good", and crop() resets it to "" before copying.
    ''' </summary>
    Dim state As String 'state of the cropping process
    ''' <summary>
    ''' Built anew on each left press from the three public settings below, so changing them affects
    ''' the next drag, not the one in progress.
    ''' </summary>
    Public cropPen As Pen 'the pen used for drawing the cropping rectangle
    Public cropPenSize As Integer = 1
    Public cropDashStyle As DashStyle = Drawing2D.DashStyle.Solid
    Public cropPenColor As Color = Color.Red

    Public c As Cursors
    ''' <summary>
    ''' Walks the GDI+ encoders installed on the system and returns the first whose MIME type
    ''' matches the argument exactly.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        For j = 0 To encoders.Length
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function
    ''' <summary>
    ''' Passes a single Quality parameter to the JPEG encoder. Although the argument is named for
    ''' compression, a value of 100 means the highest quality and the least compression.
    ''' </summary>
    Private Sub SaveJPGWithCompressionSetting(
        ByVal image As System.Drawing.Image, ByVal szFileName As String, ByVal lCompression As Long)
        Dim eps As EncoderParameters = New EncoderParameters(1)
        eps.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, lCompression)
        Dim ici As ImageCodecInfo = GetEncoderInfo("image/jpeg")
        image.Save(szFileName, ici, eps)
    End Sub
    ''' <summary>
    ''' Fits the picture box to the current image after an edit. A 90° turn swaps the sides, so an
    ''' 800x600 shot becomes 600x800 and the box must follow for the area panel's scrollbars to
    ''' cover it. The changed picture counts as unsaved.
    ''' </summary>
    Public Sub refit()
        ' The flag is cleared first, so any edit that reaches refit() makes the close prompt ask
        ' again.
        savecheck = 0
        ' Repainting also erases a crop rectangle that was drawn straight onto the control
        ' surface.
        screenpic.Refresh()
        screenpic.Width = screenpic.Image.Width
        screenpic.Height = screenpic.Image.Height
        area.AutoScroll = True

    End Sub
    ''' <summary>
    ''' FilterIndex is 1-based and follows the order of the filter string: 1 is JPEG at quality 100,
    ''' 2 PNG, 3 BMP, 4 GIF, 5 TIFF, and 6 ("All File") also writes PNG. The name typed in the
    ''' dialog is used as given, whatever its extension.
    ''' </summary>
    Public Sub save()
        Dim saveDialog As New SaveFileDialog
        Try
            saveDialog.Title = "Save image"
            saveDialog.FileName = "screenshot"
            saveDialog.Filter = "JPEG File (*.jpg*)|*.jpg|PNG File (*.png*)|*.png|BMP File (*.bmp*)|*.bmp|GIF File (*.gif*)|*.gif|TIFF File (*.tiff*)|*.tiff|All File (*.*)|*.*"
            If (saveDialog.ShowDialog() = DialogResult.OK) Then
                If saveDialog.FilterIndex = 1 Then
                    SaveJPGWithCompressionSetting(screenpic.Image, saveDialog.FileName, 100)
                ElseIf saveDialog.FilterIndex = 2 Then
                    screenpic.Image.Save(saveDialog.FileName, Imaging.ImageFormat.Png)
                ElseIf saveDialog.FilterIndex = 3 Then
                    screenpic.Image.Save(saveDialog.FileName, Imaging.ImageFormat.Bmp)
                ElseIf saveDialog.FilterIndex = 4 Then
                    screenpic.Image.Save(saveDialog.FileName, Imaging.ImageFormat.Gif)
                ElseIf saveDialog.FilterIndex = 5 Then
                    screenpic.Image.Save(saveDialog.FileName, Imaging.ImageFormat.Tiff)
                ElseIf saveDialog.FilterIndex = 6 Then
                    ' Whatever extension the typed name has, the "All File" choice writes PNG
                    ' data.
                    screenpic.Image.Save(saveDialog.FileName, Imaging.ImageFormat.Png)
                End If
                ' Reached only after the dialog returns OK and the write does not throw. If Save
                ' throws, this line is skipped, the picture still counts as unsaved and the error
                ' is shown.
                savecheck = 1
            End If
        Catch ex As Exception
            MsgBox("The screenshot could not be saved. " & ex.Message, MsgBoxStyle.Critical, "Light Shutter: Preview Screenshot")
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when state is "good". With "" it shows a message and leaves the image untouched.
    ''' Any exception during the copy is caught with no message, and the current image stays in
    ''' place.
    ''' </summary>
    Public Sub crop()


        Try
            If state = "" Then
                MsgBox("Please crop the image before clicking", MsgBoxStyle.Critical, "No Cropping Cordinates!")
            ElseIf state = "good" Then
                ' State is cleared before the copy starts, so whether the copy works or fails, the
                ' next crop needs a fresh drag.
                state = ""
                Dim cropArea As New Rectangle(cropX, cropY, cropWidth, cropHeight) 'the crop area 
                ' The copy is taken at the image's own size, so the source of the crop is separate
                ' from the image that is about to be replaced.
                Dim bmp As New Bitmap(screenpic.Image, screenpic.Image.Width, screenpic.Image.Height) 'loading the original image 
                ' The new bitmap is exactly the size of the dragged rectangle.
                cropBitmap = New Bitmap(cropWidth, cropHeight) 'creating the new cropped bitmap
                Dim gph As Graphics = Graphics.FromImage(cropBitmap) 'creating the new graphics
                ' Copies the source rectangle to 0,0 of the new bitmap. A drag from (50,40) to
                ' (250,140) gives a 200x100 bitmap of that region. Mouse coordinates equal image
                ' pixels only because refit() keeps the box at the image size.
                gph.DrawImage(bmp, 0, 0, cropArea, GraphicsUnit.Pixel) 'drawing the fragment and sending it to the new bitmap
                ' refit() then shrinks the box to the new bitmap, for example 200x100, and marks
                ' the picture unsaved.
                screenpic.Image = cropBitmap 'loading the new img
                refit()
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub savebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebutt.Click
        save()
    End Sub

    Private Sub preview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' savecheck is 0 while the picture is unsaved. Choosing Cancel, or Yes and then a save
        ' that is cancelled or fails, keeps the window open; choosing No closes it without saving.
        If savecheck = 0 Then
            Dim response = MsgBox("Do you want to save this Screenshot before?", MsgBoxStyle.YesNoCancel, "Light Shutter: Preview Screenshot")
            If response = MsgBoxResult.Yes Then
                save()
                If savecheck = 0 Then e.Cancel = True
            ElseIf response = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If
        End If
        ' Focus moves to Mainpage on every close attempt, including ones the user cancels.
        Mainpage.Focus()
    End Sub

    ''' <summary>
    ''' Selects the first page (index 0) of setting.controller before showing the setting window.
    ''' </summary>
    Private Sub creditbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setting.controller.SelectedIndex = 0
        setting.Show()
    End Sub

    ''' <summary>
    ''' Rotate90FlipNone turns the image 90° clockwise in place, so four turns bring it back to
    ''' where it started. refit() swaps the box's sides to match.
    ''' </summary>
    Private Sub rotatebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotatebutt.Click
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        refit()
    End Sub

    ''' <summary>
    ''' Double-click runs the same single turn as a click.
    ''' </summary>
    Private Sub rotatebutt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rotatebutt.DoubleClick
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        refit()
    End Sub

    Private Sub flipbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flipHbutt.Click
        ' The mirrors are made of turns: Mono's GDI+ loses a plain flip of a picture once it has
        ' been shown. Turning 270° and then 90° with a flip of X gives a horizontal flip.
        screenpic.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
        refit()
    End Sub

    ''' <summary>
    ''' Repainting clears any crop rectangle drawn on the surface without changing the image.
    ''' </summary>
    Private Sub screenpic_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles screenpic.DoubleClick
        screenpic.Refresh()
    End Sub

    ''' <summary>
    ''' Only a left press records a start corner and a pen. A press with any button still repaints,
    ''' which erases an earlier rectangle.
    ''' </summary>
    Private Sub screenpic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles screenpic.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                'setting the mouse down position - maybe the upper left corner-  
                cropX = e.X
                cropY = e.Y
                'defining the pen
                cropPen = New Pen(cropPenColor, cropPenSize)
                cropPen.DashStyle = cropDashStyle


                Me.Cursor = Cursors.Cross 'changing the mouse cursor


            End If
            screenpic.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard focus goes to the picture box as the pointer enters it, so the box receives the
    ''' MouseWheel events handled below.
    ''' </summary>
    Private Sub screenpic_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles screenpic.MouseEnter
        screenpic.Focus()
    End Sub

    ''' <summary>
    ''' With no image there is nothing to crop, so no rectangle is drawn and state stays as it was.
    ''' </summary>
    Private Sub screenpic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles screenpic.MouseMove
        Try
            If screenpic.Image Is Nothing Then
                Exit Sub
            End If
            If e.Button = Windows.Forms.MouseButtons.Left Then
                screenpic.Refresh() 'to avoid repetitive rectangles drawing
                cropWidth = e.X - cropX
                cropHeight = e.Y - cropY
                ' The rectangle is drawn on the control surface, not in the bitmap, so the next
                ' repaint removes it and it never appears in a saved file.
                screenpic.CreateGraphics.DrawRectangle(cropPen, cropX, cropY, cropWidth, cropHeight) 'drawing the rectangle
                ' Any movement with the left button held, even a single pixel, makes crop() accept
                ' the current rectangle.
                state = "good" 'changing the cropping state
            End If
            GC.Collect()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The question appears after any button is released. Yes crops right away. No or Cancel leave
    ''' state as it was, so the crop button or Shift+C can still use the same rectangle later.
    ''' </summary>
    Private Sub screenpic_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles screenpic.MouseUp
        Try
            Me.Cursor = Cursors.Default 'reset the cursor
            Dim response = MsgBox("Do you want to crop the screenshot right now ? This action may not return (undo) anymore.", MsgBoxStyle.YesNoCancel, "Screenshot Cropping")
            If (response = MsgBoxResult.Yes) Then
                crop()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cropbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cropbutt.Click
        crop()
    End Sub

    ''' <summary>
    ''' Starting with state "" makes crop() refuse until a drag has happened.
    ''' </summary>
    Private Sub preview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        area.AutoScroll = True
        state = ""
    End Sub

    Private Sub flipbutt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flipHbutt.DoubleClick
        screenpic.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
        refit()
    End Sub

    ''' <summary>
    ''' Each toolbar button below follows the same colour pattern: darker gray (110) while pressed,
    ''' gray (75) on hover and release, and transparent once the pointer leaves.
    ''' </summary>
    Private Sub savebutt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles savebutt.MouseDown
        savebutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub

    Private Sub savebutt_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles savebutt.MouseUp
        savebutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub savebutt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebutt.MouseHover
        savebutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub savebutt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles savebutt.MouseLeave
        savebutt.BackColor = Color.Transparent
    End Sub

    Private Sub cropbutt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cropbutt.MouseDown
        cropbutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub

    Private Sub cropbutt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cropbutt.MouseHover
        cropbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub cropbutt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cropbutt.MouseLeave
        cropbutt.BackColor = Color.Transparent
    End Sub

    Private Sub cropbutt_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cropbutt.MouseUp
        cropbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub rotatebutt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rotatebutt.MouseDown
        rotatebutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub

    Private Sub rotatebutt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles rotatebutt.MouseHover
        rotatebutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub rotatebutt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rotatebutt.MouseLeave
        rotatebutt.BackColor = Color.Transparent
    End Sub

    Private Sub rotatebutt_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rotatebutt.MouseUp
        rotatebutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub flipHbutt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles flipHbutt.MouseDown
        flipHbutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub

    Private Sub flipbutt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles flipHbutt.MouseHover
        flipHbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub flipbutt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles flipHbutt.MouseLeave
        flipHbutt.BackColor = Color.Transparent
    End Sub

    Private Sub flipHbutt_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles flipHbutt.MouseUp
        flipHbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub
    ''' <summary>
    ''' f_ScrollH holds the vertical scroll offset that the wheel handler sets on Panel1.
    ''' </summary>
    Private f_ScrollW As UInt32
    Private f_ScrollH As UInt32
    ''' <summary>
    ''' Each wheel event moves the offset by exactly one pixel, whatever the size of Delta. A
    ''' downward turn (negative Delta) raises it, and the horizontal position is always set to 0.
    ''' </summary>
    Private Sub screenpic_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles screenpic.MouseWheel
        Try
            If e.Delta < 0 Then
                f_ScrollH += 1
                Panel1.AutoScrollPosition = New Point(0, f_ScrollH)
            ElseIf e.Delta > 0 Then
                f_ScrollH -= 1
                Panel1.AutoScrollPosition = New Point(0, f_ScrollH)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the second page (index 1) of setting.controller before showing the setting window.
    ''' </summary>
    Private Sub roombutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        setting.controller.SelectedIndex = 1
        setting.Show()
    End Sub

    Private Sub flipVbutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flipVbutt.Click
        ' Turning 90° twice and then flipping X gives a vertical flip.
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
        refit()
    End Sub

    ''' <summary>
    ''' Double-click repeats the vertical mirror from the click handler.
    ''' </summary>
    Private Sub flipVbutt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles flipVbutt.DoubleClick
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
        screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
        refit()
    End Sub

    ''' <summary>
    ''' The vertical-mirror button uses the same pressed, hover and leave colours as the other
    ''' buttons.
    ''' </summary>
    Private Sub flipVbutt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles flipVbutt.MouseDown
        flipVbutt.BackColor = Color.FromArgb(255, 110, 110, 110)
    End Sub

    Private Sub flipVbutt_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles flipVbutt.MouseHover
        flipVbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    Private Sub flipVbutt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles flipVbutt.MouseLeave
        flipVbutt.BackColor = Color.Transparent
    End Sub

    Private Sub flipVbutt_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles flipVbutt.MouseUp
        flipVbutt.BackColor = Color.FromArgb(255, 75, 75, 75)
    End Sub

    ''' <summary>
    ''' keyData carries the modifier keys, so only the exact pair matches: Ctrl+S saves, while
    ''' Ctrl+Shift+S falls through. Shift+C crops, Shift+R turns 90°, Shift+H mirrors horizontally
    ''' and Shift+V mirrors vertically, using the same turn sequences as the buttons. The matched
    ''' cases end without a Return, so the function yields the default False for them.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case (keyData)

            Case Keys.Control Or Keys.S
                save()
            Case Keys.Shift Or Keys.C
                crop()
            Case Keys.Shift Or Keys.R
                screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
                refit()
            Case Keys.Shift Or Keys.H
                screenpic.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
                screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
                refit()
            Case Keys.Shift Or Keys.V
                screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
                screenpic.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
                refit()
            Case Else
                ' Every other key goes to the base form, so Tab, Enter and the arrow keys keep
                ' their usual dialog handling.
                Return MyBase.ProcessDialogKey(keyData)
        End Select
    End Function

End Class
