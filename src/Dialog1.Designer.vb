<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblFolder = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.GroupInterval = New System.Windows.Forms.GroupBox()
        Me.rbFiveS = New System.Windows.Forms.RadioButton()
        Me.rbTenS = New System.Windows.Forms.RadioButton()
        Me.rbThirtyS = New System.Windows.Forms.RadioButton()
        Me.GroupColor = New System.Windows.Forms.GroupBox()
        Me.rbBlack = New System.Windows.Forms.RadioButton()
        Me.rbNavy = New System.Windows.Forms.RadioButton()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.LblFont = New System.Windows.Forms.Label()
        Me.chkTopMost = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.GroupInterval.SuspendLayout()
        Me.GroupColor.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblFolder
        '
        Me.LblFolder.AutoSize = True
        Me.LblFolder.Location = New System.Drawing.Point(12, 15)
        Me.LblFolder.Name = "LblFolder"
        Me.LblFolder.Text = "写真のフォルダ"
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(12, 32)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(250, 19)
        Me.txtFolder.TabIndex = 0
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(268, 30)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(60, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "参照"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'GroupInterval
        '
        Me.GroupInterval.Controls.Add(Me.rbFiveS)
        Me.GroupInterval.Controls.Add(Me.rbTenS)
        Me.GroupInterval.Controls.Add(Me.rbThirtyS)
        Me.GroupInterval.Location = New System.Drawing.Point(12, 62)
        Me.GroupInterval.Name = "GroupInterval"
        Me.GroupInterval.Size = New System.Drawing.Size(316, 45)
        Me.GroupInterval.TabIndex = 2
        Me.GroupInterval.TabStop = False
        Me.GroupInterval.Text = "表示間隔"
        '
        'rbFiveS
        '
        Me.rbFiveS.AutoSize = True
        Me.rbFiveS.Location = New System.Drawing.Point(12, 18)
        Me.rbFiveS.Name = "rbFiveS"
        Me.rbFiveS.TabIndex = 0
        Me.rbFiveS.Text = "5秒"
        Me.rbFiveS.UseVisualStyleBackColor = True
        '
        'rbTenS
        '
        Me.rbTenS.AutoSize = True
        Me.rbTenS.Location = New System.Drawing.Point(112, 18)
        Me.rbTenS.Name = "rbTenS"
        Me.rbTenS.TabIndex = 1
        Me.rbTenS.Text = "10秒"
        Me.rbTenS.UseVisualStyleBackColor = True
        '
        'rbThirtyS
        '
        Me.rbThirtyS.AutoSize = True
        Me.rbThirtyS.Location = New System.Drawing.Point(212, 18)
        Me.rbThirtyS.Name = "rbThirtyS"
        Me.rbThirtyS.TabIndex = 2
        Me.rbThirtyS.Text = "30秒"
        Me.rbThirtyS.UseVisualStyleBackColor = True
        '
        'GroupColor
        '
        Me.GroupColor.Controls.Add(Me.rbBlack)
        Me.GroupColor.Controls.Add(Me.rbNavy)
        Me.GroupColor.Location = New System.Drawing.Point(12, 113)
        Me.GroupColor.Name = "GroupColor"
        Me.GroupColor.Size = New System.Drawing.Size(316, 45)
        Me.GroupColor.TabIndex = 3
        Me.GroupColor.TabStop = False
        Me.GroupColor.Text = "枠の色"
        '
        'rbBlack
        '
        Me.rbBlack.AutoSize = True
        Me.rbBlack.Location = New System.Drawing.Point(12, 18)
        Me.rbBlack.Name = "rbBlack"
        Me.rbBlack.TabIndex = 0
        Me.rbBlack.Text = "黒"
        Me.rbBlack.UseVisualStyleBackColor = True
        '
        'rbNavy
        '
        Me.rbNavy.AutoSize = True
        Me.rbNavy.Location = New System.Drawing.Point(112, 18)
        Me.rbNavy.Name = "rbNavy"
        Me.rbNavy.TabIndex = 1
        Me.rbNavy.Text = "紺"
        Me.rbNavy.UseVisualStyleBackColor = True
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(12, 166)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(75, 23)
        Me.btnFont.TabIndex = 4
        Me.btnFont.Text = "フォント"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'LblFont
        '
        Me.LblFont.AutoSize = True
        Me.LblFont.Location = New System.Drawing.Point(96, 171)
        Me.LblFont.Name = "LblFont"
        '
        'chkTopMost
        '
        Me.chkTopMost.AutoSize = True
        Me.chkTopMost.Location = New System.Drawing.Point(12, 198)
        Me.chkTopMost.Name = "chkTopMost"
        Me.chkTopMost.TabIndex = 5
        Me.chkTopMost.Text = "常に手前に表示"
        Me.chkTopMost.UseVisualStyleBackColor = True
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(172, 228)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 6
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(253, 228)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 7
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Dialog1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(340, 263)
        Me.Controls.Add(Me.LblFolder)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.GroupInterval)
        Me.Controls.Add(Me.GroupColor)
        Me.Controls.Add(Me.btnFont)
        Me.Controls.Add(Me.LblFont)
        Me.Controls.Add(Me.chkTopMost)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PhotoFrame 設定"
        Me.GroupInterval.ResumeLayout(False)
        Me.GroupInterval.PerformLayout()
        Me.GroupColor.ResumeLayout(False)
        Me.GroupColor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblFolder As System.Windows.Forms.Label
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents GroupInterval As System.Windows.Forms.GroupBox
    Friend WithEvents rbFiveS As System.Windows.Forms.RadioButton
    Friend WithEvents rbTenS As System.Windows.Forms.RadioButton
    Friend WithEvents rbThirtyS As System.Windows.Forms.RadioButton
    Friend WithEvents GroupColor As System.Windows.Forms.GroupBox
    Friend WithEvents rbBlack As System.Windows.Forms.RadioButton
    Friend WithEvents rbNavy As System.Windows.Forms.RadioButton
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents LblFont As System.Windows.Forms.Label
    Friend WithEvents chkTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog

End Class
