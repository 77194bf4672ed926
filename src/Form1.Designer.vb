<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            If disposing Then FontKind?.Dispose()  'Resource Releaese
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作説明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写真の枚数ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初期化終了ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LblPhotoFrame = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnEnd = New System.Windows.Forms.Button()
        Me.btnSetting = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報ToolStripMenuItem, Me.操作説明ToolStripMenuItem, Me.写真の枚数ToolStripMenuItem, Me.初期化終了ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 92)
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        '操作説明ToolStripMenuItem
        '
        Me.操作説明ToolStripMenuItem.Name = "操作説明ToolStripMenuItem"
        Me.操作説明ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.操作説明ToolStripMenuItem.Text = "操作説明"
        '
        '写真の枚数ToolStripMenuItem
        '
        Me.写真の枚数ToolStripMenuItem.Name = "写真の枚数ToolStripMenuItem"
        Me.写真の枚数ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.写真の枚数ToolStripMenuItem.Text = "写真の枚数"
        '
        '初期化終了ToolStripMenuItem
        '
        Me.初期化終了ToolStripMenuItem.Name = "初期化終了ToolStripMenuItem"
        Me.初期化終了ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.初期化終了ToolStripMenuItem.Text = "初期化＆終了"
        '
        'LblPhotoFrame
        '
        Me.LblPhotoFrame.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPhotoFrame.Location = New System.Drawing.Point(20, 242)
        Me.LblPhotoFrame.Name = "LblPhotoFrame"
        Me.LblPhotoFrame.Size = New System.Drawing.Size(183, 24)
        Me.LblPhotoFrame.TabIndex = 1
        Me.LblPhotoFrame.Text = "Photo Frame"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PictureBox1.Location = New System.Drawing.Point(23, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 200)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(23, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(300, 200)
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'btnEnd
        '
        Me.btnEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnd.Location = New System.Drawing.Point(299, 236)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(24, 23)
        Me.btnEnd.TabIndex = 14
        Me.btnEnd.Text = "End"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'btnSetting
        '
        Me.btnSetting.BackColor = System.Drawing.SystemColors.Control
        Me.btnSetting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSetting.Location = New System.Drawing.Point(269, 236)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(24, 23)
        Me.btnSetting.TabIndex = 16
        Me.btnSetting.Text = "Gear"
        Me.btnSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnSetting.UseVisualStyleBackColor = False
        '
        'BtnBack
        '
        Me.BtnBack.BackColor = System.Drawing.SystemColors.Control
        Me.BtnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnBack.Location = New System.Drawing.Point(239, 236)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(24, 23)
        Me.BtnBack.TabIndex = 17
        Me.BtnBack.Text = "Back"
        Me.BtnBack.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BtnBack.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 282)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnSetting)
        Me.Controls.Add(Me.LblPhotoFrame)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "PhotoFrame"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LblPhotoFrame As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents btnSetting As System.Windows.Forms.Button
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期化終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写真の枚数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作説明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
