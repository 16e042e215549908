Imports System.IO
Imports Light_Shutter

Public Class PreviewTests

    ''' <summary>
    ''' Each test gets its own fresh preview; shot is the capture's size before any change.
    ''' </summary>
    Private ReadOnly view As preview
    Private ReadOnly shot As Size

    ''' <summary>A fresh preview holding a capture, marked red at (50,40) and blue at (249,139).</summary>
    Sub New()
        view = Ui.Get(Function()
                          ' Dropping the default preview makes takescreenshot open a new one
                          ' holding an untouched capture.
                          Ui.Forms.preview = Nothing
                          Ui.Forms.Mainpage.takescreenshot()
                          Dim p = Ui.Forms.preview
                          ' The two marks sit on the corners of the region that Drag selects, so a
                          ' crop can be checked by its pixels.
                          CType(p.screenpic.Image, Bitmap).SetPixel(50, 40, Color.Red)
                          CType(p.screenpic.Image, Bitmap).SetPixel(249, 139, Color.Blue)
                          p.Refresh()
                          Return p
                      End Function)
        shot = ImageSize()
    End Sub

    Private Function Pixel(ByVal x As Integer, ByVal y As Integer) As Integer
        Return Ui.Get(Function() CType(view.screenpic.Image, Bitmap).GetPixel(x, y).ToArgb())
    End Function

    Private Function ImageSize() As Size
        Return Ui.Get(Function() view.screenpic.Image.Size)
    End Function

    ''' <summary>
    ''' Answer is set up before the mouse events because the question asked on mouse up is modal and
    ''' holds the forms' thread until answered; Yes crops at once, while No keeps the selection for
    ''' the crop button.
    ''' </summary>
    Private Sub Drag(ByVal answer As String)
        Ui.Answer(answer)
        Ui.Run(Sub()
                   ' Dragging from (50,40) to (250,140) selects a region 200 wide and 100 high.
                   Ui.Raise(view.screenpic, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 40, 0))
                   Ui.Raise(view.screenpic, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 250, 140, 0))
                   Ui.Raise(view.screenpic, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 250, 140, 0))
               End Sub)
    End Sub

    Private Sub AssertCroppedToTheDraggedRegion()
        ' After the crop, the red mark at (50,40) is the new origin and the blue one at (249,139)
        ' becomes the last pixel, (199,99).
        Assert.Equal(New Size(200, 100), ImageSize())
        Assert.Equal(Color.Red.ToArgb(), Pixel(0, 0))
        Assert.Equal(Color.Blue.ToArgb(), Pixel(199, 99))
    End Sub

    Private Sub Press(ByVal keys As Keys)
        Ui.Run(Sub() Ui.Raise(view, "ProcessDialogKey", keys))
    End Sub

    ''' <summary>
    ''' Answers the next save dialog with the file, as the type at that place in its list; then,
    ''' if given, the dialog that follows with the button after.
    ''' </summary>
    Private Sub SaveTo(ByVal file As String, Optional ByVal type As Integer = 1, Optional ByVal after As String = Nothing)
        Ui.Answer("Save", Sub(dialog)
                              ' Only controls of exactly the ComboBox type are touched; the
                              ' list-style box takes the type index and an editable one takes the
                              ' file name.
                              For Each box In dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox))
                                  If box.DropDownStyle = ComboBoxStyle.DropDownList Then box.SelectedIndex = type Else box.Text = file
                              Next
                              ' This runs inside the fill, on the forms' thread, so the answer to
                              ' the next dialog, such as an error box, is waiting before the save
                              ' dialog closes.
                              If after IsNot Nothing Then Ui.Answer(after)
                          End Sub)
    End Sub

    <Fact>
    Sub DragAnsweredYes_CropsToTheRegion()
        Drag("Yes")
        AssertCroppedToTheDraggedRegion()
    End Sub

    <Fact>
    Sub CropButton_CropsToTheDraggedRegion()
        Drag("No")
        ' Answered No, the drag leaves the image at full size until the crop button is used.
        Assert.Equal(shot, ImageSize())
        Ui.Run(Sub() Ui.Click(view.cropbutt))
        AssertCroppedToTheDraggedRegion()
    End Sub

    <Fact>
    Sub CropWithoutRectangle_AsksForOneAndLeavesTheImage()
        Ui.Answer("OK")
        Ui.Run(Sub() Ui.Click(view.cropbutt))
        Assert.Equal("Please crop the image before clicking", Ui.LastMessage)
        Assert.Equal(shot, ImageSize())
    End Sub

    <Fact>
    Sub Rotate_TurnsTheImageAndThePictureBoxFollows()
        Ui.Run(Sub() Ui.Click(view.rotatebutt))
        Assert.Equal(New Size(shot.Height, shot.Width), ImageSize())
        Assert.Equal(New Size(shot.Height, shot.Width), Ui.Get(Function() view.screenpic.Size))
    End Sub

    <Fact>
    Sub Flips_MirrorThePixels()
        Ui.Run(Sub() Ui.Click(view.flipHbutt))
        ' A horizontal flip sends x to width - 1 - x, so the red mark at x 50 moves to width - 51;
        ' the vertical flip then sends y 40 to height - 41.
        Assert.Equal(Color.Red.ToArgb(), Pixel(shot.Width - 51, 40))
        Ui.Run(Sub() Ui.Click(view.flipVbutt))
        Assert.Equal(Color.Red.ToArgb(), Pixel(shot.Width - 51, shot.Height - 41))
    End Sub

    <Fact>
    Sub Keys_DoWhatTheButtonsDo()
        Press(Keys.Shift Or Keys.H)
        Assert.Equal(Color.Red.ToArgb(), Pixel(shot.Width - 51, 40))
        Press(Keys.Shift Or Keys.V)
        Assert.Equal(Color.Red.ToArgb(), Pixel(shot.Width - 51, shot.Height - 41))
        Press(Keys.Shift Or Keys.R)
        Assert.Equal(New Size(shot.Height, shot.Width), ImageSize())
        ' With the turn above, these make four turns, which restore the image; the second H and V
        ' then undo the flips, so the marks are back where Drag expects them.
        Press(Keys.Shift Or Keys.R)
        Press(Keys.Shift Or Keys.R)
        Press(Keys.Shift Or Keys.R)
        Press(Keys.Shift Or Keys.H)
        Press(Keys.Shift Or Keys.V)
        Drag("No")
        Press(Keys.Shift Or Keys.C)
        AssertCroppedToTheDraggedRegion()
        ' The save dialog that Ctrl+S opens has no message field, so its title becomes
        ' LastMessage; Cancel closes it without saving.
        Ui.Answer("Cancel")
        Press(Keys.Control Or Keys.S)
        Assert.Equal("Save image", Ui.LastMessage)
    End Sub

    <Fact>
    Sub Save_WritesTheFormatOfTheChosenType()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim names = {"shot.jpg", "shot.png", "shot.bmp", "shot.gif", "shot.tiff", "any.bmp"}
        For i = 0 To names.Length - 1
            ' Each name is saved with the type at the same index of the dialog's list.
            SaveTo(Path.Combine(folder, names(i)), i)
            Ui.Run(Sub() Ui.Click(view.savebutt))
        Next
        Dim start = Function(name As String) IO.File.ReadAllBytes(Path.Combine(folder, name)).Take(4).ToArray()
        Assert.Equal(New Byte() {&HFF, &HD8, &HFF}, start("shot.jpg").Take(3))
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, start("shot.png"))
        Assert.Equal(New Byte() {&H42, &H4D}, start("shot.bmp").Take(2))
        Assert.Equal(New Byte() {&H47, &H49, &H46, &H38}, start("shot.gif"))
        Assert.Equal(New Byte() {&H49, &H49, &H2A, 0}, start("shot.tiff"))
        ' The sixth type writes the same leading bytes as the PNG file, whatever the extension, so
        ' the format follows the chosen type and not the name.
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, start("any.bmp"))
        ' At quality 100 every entry of the JPEG quantization table is 1.
        Dim jpeg = IO.File.ReadAllBytes(Path.Combine(folder, "shot.jpg"))
        ' The first 0xFF 0xDB pair marks the quantization table; two marker bytes, two length
        ' bytes and one byte of precision and table number come before its 64 entries, hence the
        ' skip of 5.
        Dim table = Enumerable.Range(0, jpeg.Length - 1).First(Function(k) jpeg(k) = &HFF AndAlso jpeg(k + 1) = &HDB)
        Assert.All(jpeg.Skip(table + 5).Take(64), Sub(entry) Assert.Equal(CByte(1), entry))
        ' Nothing can be written in /proc, not even by root: the failure is told.
        SaveTo("/proc/shot.png", after:="OK")
        Ui.Run(Sub() Ui.Click(view.savebutt))
        Assert.StartsWith("The screenshot could not be saved.", Ui.LastMessage)
    End Sub

    <Fact>
    Sub ClosingUnsaved_AsksFirstAndCancelKeepsItOpen()
        Ui.Answer("Cancel")
        Ui.Run(Sub() view.Close())
        Assert.Equal("Do you want to save this Screenshot before?", Ui.LastMessage)
        Assert.True(Ui.Get(Function() view.Visible))
        ' The fill runs when the question appears and sets up Cancel for the save dialog that Yes
        ' opens; cancelling that save also keeps the preview open.
        Ui.Answer("Yes", Sub(question) Ui.Answer("Cancel"))
        Ui.Run(Sub() view.Close())
        Assert.Equal("Save image", Ui.LastMessage)
        Assert.True(Ui.Get(Function() view.Visible))
        Ui.Answer("No")
        Ui.Run(Sub() view.Close())
        Assert.True(Ui.Get(Function() view.IsDisposed))
    End Sub

    <Fact>
    Sub ChangesAfterASave_AreAskedAboutOnClose()
        Dim file = Function() Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".png")
        ' A turn and a new capture into the same preview both count as unsaved changes after a
        ' save.
        For Each change As Action In {Sub() Ui.Click(view.rotatebutt), Sub() Ui.Forms.Mainpage.takescreenshot()}
            SaveTo(file())
            Ui.Run(Sub() Ui.Click(view.savebutt))
            Ui.Run(change)
            ' Cleared so the assertion below proves the question came in this round; Cancel then
            ' keeps the preview open for the next one.
            Ui.LastMessage = Nothing
            Ui.Answer("Cancel")
            Ui.Run(Sub() view.Close())
            Assert.Equal("Do you want to save this Screenshot before?", Ui.LastMessage)
        Next
        SaveTo(file())
        Ui.Run(Sub() Ui.Click(view.savebutt))
        ' No answer is set up here: a question would hold the forms' thread and Run would time
        ' out, so a disposed form shows that none was asked.
        Ui.Run(Sub() view.Close())
        Assert.True(Ui.Get(Function() view.IsDisposed))
    End Sub

End Class
