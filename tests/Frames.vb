Imports System.IO
Imports System.Reflection
Imports PhotoFrame

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers that start Form1 as the program does and drive its modal windows.
''' </summary>
Module Frames
    Sub New()
        ' My.Settings' user.config goes to a folder of the test run, not the real home.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", NewFolder())
    End Sub

    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "PhotoFrameTests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>A folder of solid-colour photos, one of them in a subfolder.</summary>
    Function PhotoFolder(ParamArray colors() As Color) As String
        Dim folder = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        For i = 0 To colors.Length - 1
            Using bmp As New Bitmap(400 - 100 * (i Mod 2), 300, Imaging.PixelFormat.Format24bppRgb)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(colors(i))
                End Using
                bmp.Save(Path.Combine(folder, If(i = 0, "sub", ""), i & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Return folder
    End Function

    Function Settings() As PhotoFrame.My.MySettings
        Return PhotoFrame.My.MySettings.Default
    End Function

    ''' <summary>Saves settings as a finished first run leaves them.</summary>
    Sub SaveSettings(folder As String, interval As Integer, color As Color, topMost As Boolean)
        Settings.FirstTime = False
        Settings.CurrentFolder = folder
        Settings.DisplayInterval = interval
        Settings.FrameColor = color
        Settings.IsTopMost = topMost
        Settings.Save()
    End Sub

    Function Start() As Form1
        Dim frame As New Form1()
        frame.Show()
        Application.DoEvents()
        Return frame
    End Function

    Function Field(frame As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frame)
    End Function

    ''' <summary>The photo at a position of the play order.</summary>
    Function PhotoAt(frame As Form1, position As Integer) As String
        Return CType(Field(frame, "Photo"), List(Of String))(CType(Field(frame, "Odr"), Integer())(position))
    End Function

    ''' <summary>Raises Timer1's Tick, as the running timer does.</summary>
    Sub Tick(frame As Form1)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frame.Timer1, {EventArgs.Empty})
    End Sub

    Sub PumpUntil(condition As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(20)
        Do Until condition() OrElse DateTime.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(condition())
    End Sub

    ''' <summary>The colour at the centre of a picture box, where every photo lies.</summary>
    Function CentreColor(image As Image) As Color
        Return CType(image, Bitmap).GetPixel(image.Width \ 2, image.Height \ 2)
    End Function

    Sub AssertShows(photo As String, image As Image)
        Dim expected As Color
        Using file As New Bitmap(photo)
            expected = CentreColor(file)
        End Using
        Dim actual = CentreColor(image)
        Assert.True(Math.Abs(CInt(expected.R) - actual.R) + Math.Abs(CInt(expected.G) - actual.G) + Math.Abs(CInt(expected.B) - actual.B) < 30,
                    $"{photo}: expected {expected}, shown {actual}")
    End Sub

    ''' <summary>
    ''' Runs act once, when the settings dialog is next shown. Shown is raised only at a form's first
    ''' showing, so the dialog's default instance is made anew.
    ''' </summary>
    Sub OnDialogShown(act As Action(Of Dialog1))
        PhotoFrame.My.MyProject.Forms.Dialog1 = Nothing
        Dim dialog = PhotoFrame.My.MyProject.Forms.Dialog1
        Dim handler As EventHandler = Nothing
        handler = Sub()
                      RemoveHandler dialog.Shown, handler
                      act(dialog)
                  End Sub
        AddHandler dialog.Shown, handler
    End Sub

    ''' <summary>Closes the next message box once it is open, and hands its text to seen.</summary>
    Sub OnMessageBox(seen As Action(Of String))
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms
                                       If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                                           timer.Dispose()
                                           seen(box.Text)
                                           box.Close()
                                           box.Dispose() ' left to its finalizer, it lays out its owner after GDI+ has shut down
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub
End Module
