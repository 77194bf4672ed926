' Runs a photo slideshow window: Main collects every .jpg under CurrentFolder, subfolders
' included, into Photo, shuffles their indices into Odr, draws the first readable one and starts
' Timer1. Each Timer1 tick runs PhotoChange, which loads LastPhoto (the photo at Count) and
' NextPhoto (the next readable one), both scaled by GetMiniSizeImage, and starts Timer2. Timer2
' then cross-fades the two on stacked picture boxes, 2 percent per tick, through
' CreateTranslucentImage. Count is the shared cursor into Odr that PhotoChange, BtnBack_Click and
' the double-click handler read and move. Dialog choices are written to My.Settings by
' SetPhotoFrame, and a folder change reruns Main.
Imports System.ComponentModel
Imports System.Drawing.Imaging

Public Class Form1
    Dim NextPhoto, LastPhoto As Image
    ''' <summary>
    ''' Opacity of the incoming photo in percent; Timer2 raises it by 2 per tick from 0, so a full
    ''' fade takes 50 ticks.
    ''' </summary>
    Dim NextPhotoAlphaPercent As Single = 0
    Dim fadeinNextPhoto As Boolean = True
    Dim fadeoutLastPhoto As Boolean = True
    ''' <summary>
    ''' Opacity of the outgoing photo in percent; Timer2 lowers it by 2 per tick from 100 down to 0.
    ''' </summary>
    Dim LastPhotoAlphaPercent As Single = 100
    ''' <summary>
    ''' Bounding size that every photo is scaled into, smaller than the 300×200 picture so a margin
    ''' remains around it.
    ''' </summary>
    Dim canvasWidth As Integer = 240                 'Thumbnailの枠が効かない対応
    Dim canvasHeight As Integer = 160
    Private Photo As New List(Of String)
    ''' <summary>
    ''' Shuffled permutation of the indices 0 to Max-1 into Photo; the slideshow walks it in order
    ''' through Count.
    ''' </summary>
    Private Odr() As Integer                                'Random
    Private picW As Integer = 300   '画像の大きさ固定300×200(3:2と仮定)
    Private picH As Integer = 200
    ''' <summary>
    ''' Current position in Odr, not an index into Photo; it wraps from Max-1 back to 0.
    ''' </summary>
    Private Count As Integer                                'Number of Pictures
    Private Max As Integer                                  'Number of Max Pictures
    Private Playing As Boolean = True                       'On Playing
    Private mousePoint As Point                             'for Moving
    Private FontKind As Drawing.Text.PrivateFontCollection  'Buttons' font, released with the form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim fFont As System.Drawing.Font
        Dim w As Integer, h As Integer
        Dim BtnTop As Integer
        Dim panelmargin As Integer
        Dim BtnMargin As Integer
        Dim WinBtnSize As Integer

        ' On the first run the dialog must be confirmed before anything is shown; Cancel jumps to
        ' Cancelled and closes the form.
        FirstTime = My.Settings.FirstTime

        If FirstTime Then
            Dialog1.rbTenS.Checked = True           'Setting of Default frame Color
            Dialog1.rbBlack.Checked = True
            If Dialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                SetPhotoFrame()                      'Null String(Result of ShowDIalog) Prevention
                CurrentFolder = TargetFolder
                FirstTime = False
                My.Settings.FirstTime = FirstTime
                My.Settings.Save()
                Call Main()                         'Load & Slide Show
            Else
                GoTo Cancelled
            End If
        Else
            CurrentFolder = My.Settings.CurrentFolder
            DisplayInterval = My.Settings.DisplayInterval
            FrameColor = My.Settings.FrameColor
            PhotoFrameFont = My.Settings.PhotoFrameFont
            IsTopMost = My.Settings.IsTopMost
        End If

        FontKind = New Drawing.Text.PrivateFontCollection
        ' The button captions below are single letters drawn with the family loaded from this
        ' file.
        FontKind.AddFontFile(Application.StartupPath & "\Parts\Mark.ttf")
        fFont = New Drawing.Font(FontKind.Families(0), 15)
        BtnBack.Font = fFont
        Me.btnSetting.Font = fFont
        Me.btnEnd.Font = fFont

        '起動位置画面の右下
        h = Screen.PrimaryScreen.Bounds.Height
        ' Places the 344×282 window at the bottom right of the primary screen; on a 1920×1080
        ' screen that is (1920-344-20, 1080-282-60) = (1556, 738).
        w = Screen.PrimaryScreen.Bounds.Width
        Me.BackColor = FrameColor
        Me.Size = (New Drawing.Size(344, 282))   '画像画面のマージン及び制御ボタンエリアを設けた画面大きさ
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = New Point(w - Me.Width - 20, h - Me.Height - 60)

        'Windows Buttons
        WinBtnSize = 28
        ' Buttons sit in one row at y = 240, 36 px apart; BtnBack lands at x = 25 + CInt(5.5 × 36)
        ' = 223, btnSetting at 259 and btnEnd at 295.
        panelmargin = 25
        BtnTop = 240
        BtnMargin = 36

        With BtnBack                '追加した戻る一枚
            .Size = New Size(WinBtnSize, WinBtnSize)
            .TextAlign = ContentAlignment.TopLeft
            .Text = "H"
            .ForeColor = Color.White
            .BackColor = FrameColor
            .Location = New Point(panelmargin + CInt(5.5 * BtnMargin), BtnTop)
            .FlatAppearance.BorderColor = Color.DimGray
            .TabStop = False
        End With

        With Me.btnSetting
            .Size = New Size(WinBtnSize, WinBtnSize)
            .TextAlign = ContentAlignment.TopLeft
            .Text = "A"
            .ForeColor = Color.White
            .BackColor = FrameColor
            .Location = New Point(panelmargin + CInt(6.5 * BtnMargin), BtnTop)
            .FlatAppearance.BorderColor = Color.DimGray
            .TabStop = False
        End With

        With Me.btnEnd
            .Size = New Size(WinBtnSize, WinBtnSize)
            .TextAlign = ContentAlignment.TopLeft
            .Text = "F"
            .ForeColor = Color.Lime
            .BackColor = FrameColor
            .Location = New Point(panelmargin + CInt(7.5 * BtnMargin), BtnTop)
            .FlatAppearance.BorderColor = Color.DimGray
            .TabStop = False
        End With

        '(Photo) Frameラベル
        With LblPhotoFrame
            .AutoSize = False
            .Font = PhotoFrameFont
            .ForeColor = Color.White
            .BackColor = FrameColor
            ' Centres the label vertically on btnSetting: 240 + (28 - label height) \ 2.
            Dim labelTop As Integer = btnSetting.Location.Y + (btnSetting.Height - LblPhotoFrame.Height) \ 2
            .Location = New Point(panelmargin, labelTop)
        End With

        '画像画面設定
        With PictureBox1
            .Size = New Size(picW, picH)
            .BackColor = Color.DimGray
            .Location = New Point(22, 25)
        End With

        With PictureBox2
            .Size = New Size(picW, picH)
            ' Parenting PictureBox2 to PictureBox1 at (0, 0) lets its transparent background show
            ' PictureBox1's image, which makes the cross-fade of two layers possible.
            .Parent = PictureBox1
            .Location = New Point(0, 0)
            .BackColor = System.Drawing.Color.Transparent
        End With

        If IsTopMost Then
            Me.TopMost = True               'タスクバーの上
        End If

        Call Main()                         '再生＆写真Slider

        ' The handler is attached once here, not in Main, so reruns of Main from the settings
        ' button do not make PhotoChange fire several times per tick.
        AddHandler Timer1.Tick, AddressOf PhotoChange   'PhotoChgの設定が有効になっているタイミングを待つ 

        Exit Sub

Cancelled:
        Me.Close()
    End Sub

    Public Sub Main()                   'Folder変更対応(メイン処理）

        Dim di As New System.IO.DirectoryInfo(CurrentFolder)
        ' A missing folder gives an empty file list instead of an exception.
        Dim FileInfo() As System.IO.FileInfo =
        If(di.Exists, di.GetFiles("*.jpg", System.IO.SearchOption.AllDirectories), {})

        Photo.Clear()                           'Clear photo Queue

        For Each f As System.IO.FileInfo In FileInfo
            Photo.Add(f.FullName)                'Listに追加(Fullpath)
        Next

        Max = Photo.Count                       '写真の数を設定
        ReDim Odr(Max - 1)                       'Random Setting

        ' Ordering by a fresh Guid per index gives a random order; this replaces the array created
        ' by the ReDim above.
        Odr = Enumerable.Range(0, Max).OrderBy(Function(i) Guid.NewGuid()).ToArray 'random

        Dim img As New System.Drawing.Bitmap(picW, picH)  'キャンバス
        Dim g As Graphics = Graphics.FromImage(img)
        Count = 0
        Dim image As Image = Nothing

        ' Tries positions in order until one file loads; when the failing position is the last
        ' one, the user is told no photo could be read and the settings dialog is opened to pick
        ' another folder.
        Do
            Try
                image = Drawing.Image.FromFile(Photo(Odr(Count)))  'Read Image
            Catch ex As Exception
                If Count >= Max - 1 Then
                    MessageBox.Show(Me, "１枚も読み取れませんでした。" & vbCrLf & "フォルダを換えてください。",
                                    "PhotoFrame", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    btnSetting.PerformClick()
                End If
                Count += 1                           'インデックスを加算
                If Count > Max - 1 Then Count = 0    '値を調整
            End Try
        Loop Until Not image Is Nothing

        Dim NowPhoto As Image = GetMiniSizeImage(image)        'まず表示する写真を取得

        Dim offsetX As Integer, offsetY As Integer

        ' Centres the scaled photo on the 300×200 canvas; a 240×180 photo gets offsets (30, 10).
        offsetX = (picW - NowPhoto.Width) \ 2
        offsetY = (picH - NowPhoto.Height) \ 2
        Dim miniRectangle As Rectangle =
            New Rectangle(offsetX, offsetY, NowPhoto.Width, NowPhoto.Height)

        g.DrawImage(image, miniRectangle)

        PictureBox2.Image = img                     'Last Photo
        g.Dispose()                                 'Canvas開放

        fadeoutLastPhoto = True
        LastPhotoAlphaPercent = 100
        LastPhoto = image                          'Assign LastPhoto
        image.Dispose()

        ' Timer1 controls how long each photo stays; Timer2 is only given its interval here and is
        ' started later by PhotoChange.
        Timer1.Interval = DisplayInterval           'Display Photo Intervals
        Timer1.Start()
        Timer2.Interval = 2

    End Sub

    Private Sub PhotoChange(ByVal sender As Object, e As EventArgs)
        '(TimerTick Event) 表示する写真を設定　(Last&Next Photo) Set While Display
        Dim image As Image = Nothing
        ' Remembers the starting position so that one full wrap with no readable file ends the
        ' tick and leaves the current photo on screen.
        Dim first As Integer = Count                 'A round with no readable file keeps the photo on screen

        Do
            Try
                image = Drawing.Image.FromFile(Photo(Odr(Count)))
            Catch ex As Exception
                Count += 1                           'インデックスを加算
                If Count > Max - 1 Then Count = 0    '値を調整
                If Count = first Then Exit Sub
            End Try
        Loop Until Not image Is Nothing

        LastPhoto = GetMiniSizeImage(image)         'Read Image
        image.Dispose()
        fadeoutLastPhoto = True
        LastPhotoAlphaPercent = 100
        ' Looks for the next readable file after Count, wrapping at Max; it ends at the latest on
        ' reaching Count again, the file just read, so with one photo that photo fades into
        ' itself.
        Dim i As Integer = Count + 1
        Do
            If i > Max - 1 Then i = 0
            Try
                image = Drawing.Image.FromFile(Photo(Odr(i)))
            Catch ex As Exception
                i += 1                           'インデックスを加算
                Continue Do
            End Try
            Exit Do
        Loop

        NextPhoto = GetMiniSizeImage(image)          'NextPhoto
        image.Dispose()
        fadeinNextPhoto = True
        NextPhotoAlphaPercent = 0
        PictureBox2.BackColor = Color.Transparent    'Back may have made it opaque
        Timer2.Start()                               'Start slide Image

        ' Leaves Count on the photo now fading in, which is what BtnBack_Click steps back from and
        ' what a double-click opens.
        Count += 1                                  'インデックスを加算
        If Count > Max - 1 Then Count = 0           '値を調整

    End Sub

    ''' <summary>
    ''' Steps back one position. At position 0 it does nothing, and it never wraps to the end. An
    ''' unreadable photo there is not shown: the position stays and only Timer1 restarts.
    ''' </summary>
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        '「戻る」ボタンを追加（１枚のみ）

        Dim offsetX As Integer, offsetY As Integer

        '1枚戻し対応
        If Count <> 0 Then Count -= 1 Else Exit Sub

        ' Both timers stop so no tick overwrites the still image drawn below until Timer1 is
        ' restarted.
        Timer1.Stop()
        Timer2.Stop()

        With PictureBox2
            .Size = New Size(picW, picH)
            ' An opaque background hides PictureBox1 underneath, so only the stepped-back photo is
            ' visible; PhotoChange sets it transparent again.
            .BackColor = Color.DimGray
        End With

        Dim img As New System.Drawing.Bitmap(picW, picH)  'キャンバス
        Dim g As Graphics = Graphics.FromImage(img)
        Dim image As Image = Nothing

        Try
            image = Drawing.Image.FromFile(Photo(Odr(Count)))  'Read Imagex
        Catch ex As Exception
            Count += 1                              'Unreadable: stay, and the show goes on
            Timer1.Start()
            Exit Sub
        End Try
        Dim NowPhoto As Image = GetMiniSizeImage(image)        'Read Image

        offsetX = (picW - NowPhoto.Width) \ 2
        offsetY = (picH - NowPhoto.Height) \ 2

        Dim miniRectangle As Rectangle = New Rectangle(offsetX, offsetY, NowPhoto.Width, NowPhoto.Height)
        g.DrawImage(image, miniRectangle)
        PictureBox2.Image = img                     'Last Photo
        g.Dispose()                                 'Canvas開放

        fadeoutLastPhoto = True
        LastPhotoAlphaPercent = 100
        LastPhoto = image                          'Assign LastPhoto for Next Step
        image.Dispose()

        ' The next Timer1 tick starts from this position, so the stepped-back photo is the one
        ' that fades out next.
        Timer1.Interval = DisplayInterval           'Display Photo Intervals
        Timer1.Start()
        Timer2.Interval = 2

    End Sub

    ''' <summary>
    ''' Scales landscape to 240 wide where that stays within the 200 px box height, and the others to
    ''' 160 high. Example: 3000×4000 × 0.04 = 120×160.
    ''' </summary>
    Private Function GetMiniSizeImage(ByVal Img As Image) As Image
        '小さい画像縮小処理
        Dim Ratio As Double
        ' Landscape test without division: Width × 200 > Height × 240 means the aspect ratio
        ' exceeds 1.2. A 4000×3000 photo gives 800000 > 720000, so Ratio = 240/4000 = 0.06 and the
        ' result is 240×180; a 1000×1000 photo fails the test, so Ratio = 0.16 and it becomes
        ' 160×160.
        Dim newWidth As Integer
        Dim newHeight As Integer

        If Img.Width * picH > Img.Height * canvasWidth Then
            Ratio = CSng(canvasWidth / Img.Width)
        Else
            Ratio = CSng(canvasHeight / Img.Height)
        End If

        newWidth = CInt(Img.Width * Ratio)
        newHeight = CInt(Img.Height * Ratio)
        Dim newImg As New Bitmap(Img, newWidth, newHeight)

        Return newImg

    End Function

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' The images shown before this tick are kept so they can be disposed once both boxes hold
        ' the new frames.
        Dim shown() As Image = {PictureBox1.Image, PictureBox2.Image}  'Replaced below, then released
        Dim img As New System.Drawing.Bitmap(picW, picH)  'キャンバス
        Dim g As Graphics = Graphics.FromImage(img)
        ' Redraws the outgoing photo centred on a full-size canvas each tick, then applies the
        ' current opacity.
        Dim offsetX As Integer = (picW - LastPhoto.Width) \ 2
        Dim offsetY As Integer = (picH - LastPhoto.Height) \ 2
        Dim rect As Rectangle = New Rectangle(offsetX, offsetY, LastPhoto.Width, LastPhoto.Height)

        g.DrawImage(LastPhoto, rect)
        g.Dispose()                                     'Last Photo Canvas

        If fadeoutLastPhoto Then
            LastPhotoAlphaPercent -= 2
            If LastPhotoAlphaPercent <= 0 Then fadeoutLastPhoto = False
        End If

        ' The percentage becomes a 0–1 factor, so 60 percent gives 0.6.
        Dim tmp As Image = CreateTranslucentImage(img, LastPhotoAlphaPercent * 0.01F)
        img.Dispose()
        PictureBox1.Image = tmp

        Dim img2 As New System.Drawing.Bitmap(picW, picH)  'キャンバス
        Dim g2 As Graphics = Graphics.FromImage(img2)

        offsetX = (picW - NextPhoto.Width) \ 2
        offsetY = (picH - NextPhoto.Height) \ 2
        Dim rect2 As Rectangle = New Rectangle(offsetX, offsetY, NextPhoto.Width, NextPhoto.Height)

        g2.DrawImage(NextPhoto, rect2)
        g2.Dispose()                                    'Next Photo Canvas

        If fadeinNextPhoto Then
            NextPhotoAlphaPercent += 2
            If NextPhotoAlphaPercent >= 100 Then fadeinNextPhoto = False
        End If

        Dim tmp2 As Image = CreateTranslucentImage(img2, NextPhotoAlphaPercent * 0.01F)
        img2.Dispose()
        PictureBox2.Image = tmp2

        ' When the fade-in is complete both boxes show the incoming frame, and the outgoing frame
        ' made this tick is released.
        If NextPhotoAlphaPercent >= 100 Then PictureBox1.Image = tmp2 : tmp.Dispose()
        For Each old As Image In shown
            old?.Dispose()
        Next

    End Sub

    ''' <summary>
    ''' Copies an image onto a new canvas of the same size with every pixel's alpha multiplied by
    ''' alpha; 0 gives a fully transparent copy and 1 an unchanged one.
    ''' </summary>
    Public Shared Function CreateTranslucentImage(ByVal img As Image,
             ByVal alpha As Single) As Image
        '画像を透過画像に変換する

        '取得した画像と同じ大きさの画像を、メモリ上に作成する
        Dim canvas As New Bitmap(img.Width, img.Height)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim g As Graphics = Graphics.FromImage(canvas)

        'ColorMatrixオブジェクトの作成
        Dim cm As New ColorMatrix
        ' Ones on the diagonal keep red, green and blue as they are; Matrix44 must stay 1 for the
        ' matrix to keep its translation row neutral.
        cm.Matrix00 = 1
        cm.Matrix11 = 1
        cm.Matrix22 = 1
        '透過度を指定
        cm.Matrix33 = alpha
        cm.Matrix44 = 1
        'ImageAttributesオブジェクトの作成
        Dim ia As New ImageAttributes
        'ColorMatrixを設定する
        ia.SetColorMatrix(cm)

        '透過イメージを描画する
        g.DrawImage(img,
            New Rectangle(0, 0, img.Width, img.Height),
            0, 0, img.Width, img.Height,
            GraphicsUnit.Pixel,
            ia)
        'リソースを解放する
        g.Dispose()

        ' The caller owns the returned bitmap and must dispose it; the source image is left
        ' untouched.
        Return canvas
    End Function

    ''' <summary>
    ''' Timer2 stays stopped after the dialog, so a half-finished fade freezes until the next Timer1
    ''' tick starts a new one.
    ''' </summary>
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        'Folder変更対応

        Timer1.Stop()
        Timer2.Stop()

        If Dialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            SetPhotoFrame()

            ' With the same folder only the display interval is reapplied; Photo, Odr and Count
            ' are kept.
            If TargetFolder = CurrentFolder Then
                Timer1.Interval = DisplayInterval
                Timer1.Start()
            Else
                ' Clearing both boxes before Main prevents photos of the old folder from staying
                ' on screen.
                PictureBox1.Image = Nothing         'Folder変更対応
                PictureBox2.Image = Nothing
                CurrentFolder = TargetFolder        'フォルダ設定を変えて　メインの処理へ
                Call Main()

            End If

        Else
            ' Cancel resumes with the previous interval unchanged.
            Timer1.Start()
        End If
    End Sub

    Private Sub Form1_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        'Mouse MOVE対応=========================================================================
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' Stores the press point in form coordinates; MouseMove shifts the window by the
            ' distance the cursor moves from it.
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then

            Me.Left += e.X - mousePoint.X
            Me.Top += e.Y - mousePoint.Y

            ' The info window is moved by the same amount so it keeps its place relative to this
            ' form.
            info.Left += e.X - mousePoint.X
            info.Top += e.Y - mousePoint.Y

        End If
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub PictureBox2_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox2.DoubleClick
        ' Opens the file at Count, which after PhotoChange is the photo fading in or shown, with
        ' the default program for .jpg files.
        System.Diagnostics.Process.Start(Photo(Odr(Count)))
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        info.Show(Me)
    End Sub

    Private Sub 初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 初期化終了ToolStripMenuItem.Click
        ' Restores the default values and sets FirstTime, so the next start shows the setup dialog
        ' again; the form closes right after saving.
        My.Settings.FirstTime = True
        My.Settings.CurrentFolder = ""
        My.Settings.DisplayInterval = 10000
        My.Settings.FrameColor = Color.Black
        My.Settings.PhotoFrameFont = New System.Drawing.Font("Times New Roman", 15.0!, System.Drawing.FontStyle.Bold)
        My.Settings.IsTopMost = False
        My.Settings.Save()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the number of photos found by the latest Main run in the context menu.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As CancelEventArgs) Handles ContextMenuStrip1.Opening
        写真の枚数ToolStripMenuItem.Text = "写真の枚数　" & Max & "枚"
    End Sub

    Private Sub SetPhotoFrame()
        ' Saves the dialog choices before they are applied, so the next start without the dialog
        ' restores them in Form1_Load.
        My.Settings.CurrentFolder = TargetFolder
        My.Settings.DisplayInterval = DisplayInterval
        My.Settings.FrameColor = FrameColor
        My.Settings.PhotoFrameFont = PhotoFrameFont
        My.Settings.IsTopMost = IsTopMost
        My.Settings.Save()
        Me.BackColor = FrameColor
        Me.LblPhotoFrame.BackColor = FrameColor
        Me.btnSetting.BackColor = FrameColor
        Me.btnEnd.BackColor = FrameColor
        Me.BtnBack.BackColor = FrameColor

        If IsTopMost Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If

        Me.LblPhotoFrame.Font = PhotoFrameFont
        ' Keeps only the family name from the chosen font and forces 15 pt regular style, so the
        ' label fits the button row.
        Me.LblPhotoFrame.Font = New Font(Me.LblPhotoFrame.Font.Name, 15.0F)
    End Sub

    Private Sub 操作説明ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 操作説明ToolStripMenuItem.Click
        Dim pdfPath As String = Application.StartupPath & "\Parts\PhotoFrame操作説明書.pdf"
        System.Diagnostics.Process.Start(pdfPath)
    End Sub
End Class
