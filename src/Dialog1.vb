''' <summary>
''' Settings dialog: the photo folder, the display interval, the frame colour, the label font and
''' top-most. OK copies the choices into Module1's values; Cancel changes nothing.
''' </summary>
Public Class Dialog1
    Private SelectedFont As Font                        'FontDialogで選んだフォント

    ''' <summary>
    ''' Shows the values in force, which My.Settings holds.
    ''' </summary>
    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtFolder.Text = My.Settings.CurrentFolder
        rbFiveS.Checked = (My.Settings.DisplayInterval = 5000)
        rbTenS.Checked = (My.Settings.DisplayInterval = 10000)
        rbThirtyS.Checked = (My.Settings.DisplayInterval = 30000)
        rbBlack.Checked = (My.Settings.FrameColor = Color.Black)
        rbNavy.Checked = (My.Settings.FrameColor = Color.Navy)
        SelectedFont = My.Settings.PhotoFrameFont
        LblFont.Text = SelectedFont.Name
        chkTopMost.Checked = My.Settings.IsTopMost
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        FolderBrowserDialog1.SelectedPath = txtFolder.Text
        If FolderBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
            txtFolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btnFont_Click(sender As Object, e As EventArgs) Handles btnFont.Click
        FontDialog1.Font = SelectedFont
        If FontDialog1.ShowDialog(Me) = DialogResult.OK Then
            SelectedFont = FontDialog1.Font
            LblFont.Text = SelectedFont.Name
        End If
    End Sub

    ''' <summary>
    ''' A folder field that is empty or names no folder keeps the dialog open.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Not System.IO.Directory.Exists(txtFolder.Text) Then
            MessageBox.Show(Me, "写真のフォルダを選んでください。", "PhotoFrame",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        TargetFolder = txtFolder.Text
        If rbFiveS.Checked Then
            DisplayInterval = 5000
        ElseIf rbThirtyS.Checked Then
            DisplayInterval = 30000
        Else
            DisplayInterval = 10000
        End If
        FrameColor = If(rbNavy.Checked, Color.Navy, Color.Black)
        PhotoFrameFont = SelectedFont
        IsTopMost = chkTopMost.Checked
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
