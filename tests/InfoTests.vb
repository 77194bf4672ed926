Imports System.Reflection
Imports PhotoFrame

Public Class InfoTests
    ''' <summary>
    ''' This invokes Control's protected mouse method by reflection with a left-button event at
    ''' client point x, y, so the form's mouse handlers run without real input.
    ''' </summary>
    Sub Mouse(frame As Form1, method As String, x As Integer, y As Integer)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(frame, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    <Fact>
    Sub VersionWindowOpensAboveAndMovesWithTheFrame()
        SaveSettings(PhotoFolder(Color.Red), 10000, Color.Black, False)
        Dim frame = Start()
        frame.バージョン情報ToolStripMenuItem.PerformClick()
        Dim info = PhotoFrame.My.MyProject.Forms.info

        Assert.True(info.Visible)
        Assert.Contains(PhotoFrame.My.MyProject.Application.Info.Version.ToString(), info.LblVersion.Text)
        ' info_Load places the window at the owner's Top minus its own Height, so its Bottom
        ' equals the frame's Top.
        Assert.Equal(frame.Top, info.Bottom)
        Dim frameAt = frame.Location, infoAt = info.Location
        ' Pressing at (10, 10) and moving to (30, 25) drags by (20, 15), and both windows must
        ' move by that same amount.
        Mouse(frame, "OnMouseDown", 10, 10)
        Mouse(frame, "OnMouseMove", 30, 25)
        Assert.Equal(New Point(frameAt.X + 20, frameAt.Y + 15), frame.Location)
        Assert.Equal(New Point(infoAt.X + 20, infoAt.Y + 15), info.Location)
        info.OK_Button.PerformClick()
        Assert.True(info.IsDisposed)
        frame.Close()
    End Sub

    <Fact>
    Sub ManualIsAPdfInTheBuildOutput()
        Dim pdfPath As String = Application.StartupPath & "\Parts\PhotoFrame操作説明書.pdf"
        ' Every PDF file begins with the five characters %PDF-.
        Assert.Equal("%PDF-", IO.File.ReadAllText(pdfPath).Substring(0, 5))
    End Sub
End Class
