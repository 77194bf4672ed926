Imports PhotoFrame

''' <summary>
''' Each test registers its dialog actions with OnDialogShown before the frame is started or the
''' gear button is clicked, because the handler sits on a fresh default instance of Dialog1 and runs
''' only when that instance is next shown.
''' </summary>
Public Class Dialog1Tests
    <Fact>
    Sub FirstRunOkSavesTheChoicesAndStartsTheSlideshow()
        Dim folder = PhotoFolder(Color.Red, Color.Lime)
        ' Reset returns My.Settings to its defaults, which ResetWritesDefaultsAndCloses shows are
        ' FirstTime True, an empty folder, 10000 ms and black, so Start runs as a first run and
        ' the dialog opens without any click.
        Settings.Reset()
        Dim defaultsChecked As Boolean
        OnDialogShown(Sub(dialog)
                          ' This records what Dialog1_Load selected from the reset values: 10000
                          ' checks rbTenS and black checks rbBlack.
                          defaultsChecked = dialog.rbTenS.Checked AndAlso dialog.rbBlack.Checked
                          dialog.txtFolder.Text = folder
                          ' Five seconds and navy both differ from the defaults, so the assertions
                          ' below pass only if OK's choices reach Timer1 and the frame colour.
                          dialog.rbFiveS.Checked = True
                          dialog.rbNavy.Checked = True
                          dialog.OK_Button.PerformClick()
                      End Sub)
        Dim frame = Start()

        Assert.True(defaultsChecked)
        Assert.True(frame.Timer1.Enabled)
        Assert.Equal(5000, frame.Timer1.Interval)
        Assert.Equal(Color.Navy, frame.BackColor)
        AssertShows(PhotoAt(frame, CInt(Field(frame, "Count"))), frame.PictureBox2.Image)
        ' Reload rereads the saved file, so the assertions below check what was written to disk
        ' and not the values held in memory.
        Settings.Reload()
        Assert.False(Settings.FirstTime)
        Assert.Equal(folder, Settings.CurrentFolder)
        Assert.Equal(5000, Settings.DisplayInterval)
        Assert.Equal(Color.Navy, Settings.FrameColor)
        frame.Close()
    End Sub

    <Fact>
    Sub GearWithTheSameFolderKeepsThePositionAndAppliesTheInterval()
        Dim folder = PhotoFolder(Color.Red, Color.Lime, Color.Blue)
        ' SaveSettings writes FirstTime False, so Start does not open the dialog and it appears
        ' only on the gear click.
        SaveSettings(folder, 10000, Color.Black, False)
        Dim frame = Start()
        ' One tick moves the play position from 0 to 1, so a Count of 1 after OK shows that an
        ' unchanged folder keeps the position.
        Tick(frame)
        Dim shownFolder As String = Nothing
        OnDialogShown(Sub(dialog)
                          ' The field holds the folder that Dialog1_Load copied from
                          ' My.Settings.CurrentFolder.
                          shownFolder = dialog.txtFolder.Text
                          dialog.rbThirtyS.Checked = True
                          dialog.OK_Button.PerformClick()
                      End Sub)
        frame.btnSetting.PerformClick()

        Assert.Equal(folder, shownFolder)
        Assert.Equal(1, CInt(Field(frame, "Count")))
        Assert.True(frame.Timer1.Enabled)
        Assert.Equal(30000, frame.Timer1.Interval)
        frame.Close()
    End Sub

    <Fact>
    Sub GearWithAnotherFolderRescansIt()
        SaveSettings(PhotoFolder(Color.Red, Color.Lime, Color.Blue), 10000, Color.Black, False)
        Dim frame = Start()
        ' The other folder has two photos, one of them in the subfolder, so the count of 2 below
        ' includes the subfolder's photo.
        Dim other = PhotoFolder(Color.Blue, Color.Red)
        OnDialogShown(Sub(dialog)
                          dialog.txtFolder.Text = other
                          dialog.OK_Button.PerformClick()
                      End Sub)
        frame.btnSetting.PerformClick()

        ' The item's text is read while the context menu is open.
        frame.ContextMenuStrip1.Show(frame, Point.Empty)
        Assert.Equal("写真の枚数　2枚", frame.写真の枚数ToolStripMenuItem.Text)
        frame.ContextMenuStrip1.Close()
        AssertShows(PhotoAt(frame, CInt(Field(frame, "Count"))), frame.PictureBox2.Image)
        frame.Close()
    End Sub

    <Fact>
    Sub OkWithAnEmptyFolderFieldIsRefused()
        Dim folder = PhotoFolder(Color.Red)
        SaveSettings(folder, 10000, Color.Black, False)
        Dim frame = Start()
        Dim message As String = Nothing
        Dim stillOpen As Boolean
        OnDialogShown(Sub(dialog)
                          ' An empty field fails Directory.Exists, so OK_Button_Click shows the
                          ' warning and exits before it writes any Module1 value.
                          dialog.txtFolder.Text = ""
                          ' MessageBox.Show blocks the click, so the closer is registered first;
                          ' its timer fires inside the message box's loop and records the caption,
                          ' "PhotoFrame".
                          OnMessageBox(Sub(text) message = text)
                          dialog.OK_Button.PerformClick()
                          ' Visible is read after the message box has closed and is still True
                          ' because Exit Sub skipped Me.Close.
                          stillOpen = dialog.Visible
                          ' Cancel closes the dialog so that the gear click's modal call can
                          ' return.
                          dialog.Cancel_Button.PerformClick()
                      End Sub)
        frame.btnSetting.PerformClick()

        Assert.Equal("PhotoFrame", message)
        Assert.True(stillOpen)
        Assert.Equal(folder, CurrentFolder)
        Assert.True(frame.Timer1.Enabled)
        frame.Close()
    End Sub
End Class
