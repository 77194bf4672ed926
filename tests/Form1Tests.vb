Imports PhotoFrame

Public Class Form1Tests
    <Fact>
    Sub StartAppliesSavedSettingsAndShowsFirstReadablePhoto()
        Dim folder = PhotoFolder(Color.Red, Color.Lime, Color.Blue)
        ' A file named .jpg that holds no image makes four .jpg files in all, so Max counts it
        ' while the photo on show must still be one that loads.
        IO.File.WriteAllText(IO.Path.Combine(folder, "broken.jpg"), "not a photo")
        ' 7000 is none of the dialog's three choices, so Timer1's interval can match only by
        ' taking the saved value unchanged.
        SaveSettings(folder, 7000, Color.Navy, True)
        Dim frame = Start()

        For Each button In {frame.BtnBack, frame.btnSetting, frame.btnEnd}
            Assert.Equal("Mark", button.Font.FontFamily.Name)
            button.Refresh()
        Next
        AssertShows(PhotoAt(frame, CInt(Field(frame, "Count"))), frame.PictureBox2.Image)
        Assert.Equal(4, CInt(Field(frame, "Max")))
        Assert.True(frame.Timer1.Enabled)
        Assert.Equal(7000, frame.Timer1.Interval)
        Assert.Equal(Color.Navy, frame.BackColor)
        Assert.Equal(Color.Navy, frame.LblPhotoFrame.BackColor)
        Assert.True(frame.TopMost)
        Assert.Equal(folder, CurrentFolder)
        frame.Close()
    End Sub

    <Fact>
    Sub TickCrossfadesToTheNextPhotoOnBothBoxes()
        Dim folder = PhotoFolder(Color.Red, Color.Lime, Color.Blue)
        SaveSettings(folder, 10000, Color.Black, False)
        Dim frame = Start()
        Dim started = frame.PictureBox2.Image
        Tick(frame)
        ' The crossfade goes on after Tick returns, so messages are pumped until PictureBox1 holds
        ' the same Image object as PictureBox2.
        PumpUntil(Function() frame.PictureBox1.Image Is frame.PictureBox2.Image)
        AssertShows(PhotoAt(frame, 1), frame.PictureBox2.Image)
        Assert.Equal(1, CInt(Field(frame, "Count")))
        ' Reading Width from a disposed GDI+ image throws ArgumentException, so this shows the
        ' first photo was disposed when it was replaced.
        Assert.Throws(Of ArgumentException)(Function() started.Width) ' released once replaced

        ' With the photos gone, a tick returns and keeps the position.
        IO.Directory.Delete(folder, True)
        ' The tick runs on a pool thread with a 10-second wait, so a tick that hangs on the
        ' deleted folder fails the test instead of blocking it.
        Assert.True(Task.Run(Sub() Tick(frame)).Wait(10000))
        Assert.Equal(1, CInt(Field(frame, "Count")))
        frame.Close()
    End Sub

    <Fact>
    Sub CreateTranslucentImageScalesAlphaOnly()
        Dim photo As New Bitmap(2, 2)
        photo.SetPixel(1, 1, Color.FromArgb(255, 200, 100, 50))
        ' With a factor of 0.5, alpha 255 becomes about 127.5, so the range 126 to 128 allows
        ' rounding either way, while R, G and B must stay exactly 200, 100 and 50.
        Dim pixel = CType(Form1.CreateTranslucentImage(photo, 0.5F), Bitmap).GetPixel(1, 1)
        Assert.InRange(CInt(pixel.A), 126, 128)
        Assert.Equal({200, 100, 50}, {CInt(pixel.R), CInt(pixel.G), CInt(pixel.B)})
    End Sub

    <Fact>
    Sub BackGoesOnePositionBackAndStopsAtTheFirst()
        SaveSettings(PhotoFolder(Color.Red, Color.Lime, Color.Blue), 10000, Color.Black, False)
        Dim frame = Start()
        Tick(frame)
        frame.BtnBack.PerformClick()
        Assert.Equal(0, CInt(Field(frame, "Count")))
        AssertShows(PhotoAt(frame, 0), frame.PictureBox2.Image)
        Dim shown = frame.PictureBox2.Image
        ' A second Back at position 0 leaves Count at 0 and keeps the same Image object, so
        ' nothing is reloaded.
        frame.BtnBack.PerformClick()
        Assert.Equal(0, CInt(Field(frame, "Count")))
        Assert.Same(shown, frame.PictureBox2.Image)

        ' The next crossfade shows the outgoing photo through the top box again.
        Tick(frame)
        Assert.Equal(Color.Transparent, frame.PictureBox2.BackColor)
        ' Back to a photo that can't be read stays where it is, and the show goes on.
        IO.File.WriteAllText(PhotoAt(frame, 0), "not a photo")
        frame.BtnBack.PerformClick()
        Assert.Equal(1, CInt(Field(frame, "Count")))
        Assert.True(frame.Timer1.Enabled)
        frame.Close()
    End Sub

    <Fact>
    Sub EndClosesTheWindow()
        SaveSettings(PhotoFolder(Color.Red), 10000, Color.Black, False)
        Dim frame = Start()
        frame.btnEnd.PerformClick()
        ' Closing a form opened with Show disposes it, so IsDisposed shows that End closed the
        ' window.
        Assert.True(frame.IsDisposed)
    End Sub

    <Fact>
    Sub ResetWritesDefaultsAndCloses()
        SaveSettings(PhotoFolder(Color.Red), 5000, Color.Navy, True)
        Dim frame = Start()
        frame.初期化終了ToolStripMenuItem.PerformClick()
        Assert.True(frame.IsDisposed)
        Settings.Reload()
        Assert.True(Settings.FirstTime)
        Assert.Equal("", Settings.CurrentFolder)
        Assert.Equal(10000, Settings.DisplayInterval)
        Assert.Equal(Color.Black, Settings.FrameColor)
        Assert.False(Settings.IsTopMost)
    End Sub

    <Theory, InlineData(True), InlineData(False)>
    Sub EmptyOrMissingFolderAsksForAnotherThatStartsTheSlideshow(exists As Boolean)
        Dim empty = NewFolder()
        ' True gives an existing folder with no photos and False a path inside it that was never
        ' created; both cases must show the message first and then the dialog.
        SaveSettings(If(exists, empty, IO.Path.Combine(empty, "gone")), 10000, Color.Black, False)
        Dim good = PhotoFolder(Color.Red, Color.Lime)
        Dim seen As New List(Of String)
        ' Both closers are registered before Start because the message box and the dialog each
        ' open, and block, during Start.
        OnMessageBox(Sub(text) seen.Add("message"))
        OnDialogShown(Sub(dialog)
                          seen.Add("dialog")
                          dialog.txtFolder.Text = good
                          dialog.OK_Button.PerformClick()
                      End Sub)
        Dim frame = Start()
        Assert.Equal({"message", "dialog"}, seen)
        Assert.Equal(good, CurrentFolder)
        Assert.True(frame.Timer1.Enabled)
        AssertShows(PhotoAt(frame, CInt(Field(frame, "Count"))), frame.PictureBox2.Image)
        frame.Close()
    End Sub
End Class
