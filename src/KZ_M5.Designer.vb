<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KZ_M5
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
        Me.components = New System.ComponentModel.Container()
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        Me.DISP_TM = New System.Windows.Forms.Timer(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BT3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.BT7 = New System.Windows.Forms.Button()
        Me.PXC1 = New System.Windows.Forms.PictureBox()
        Me.LB2 = New System.Windows.Forms.Label()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PXC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DISP_TM
        '
        Me.DISP_TM.Interval = 1000
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(388, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 36)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "リーチ経過時間"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BT3
        '
        Me.BT3.BackColor = System.Drawing.Color.White
        Me.BT3.Location = New System.Drawing.Point(294, 12)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(237, 36)
        Me.BT3.TabIndex = 1
        Me.BT3.Text = "総合チェック"
        Me.BT3.UseVisualStyleBackColor = False
        Me.BT3.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(388, 194)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(143, 36)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "加速チェック"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(388, 247)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(143, 36)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "リーチ1チェック"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(388, 312)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(143, 36)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "リーチ2チェック"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'PIC1
        '
        Me.PIC1.Location = New System.Drawing.Point(89, 236)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(115, 84)
        Me.PIC1.TabIndex = 5
        Me.PIC1.TabStop = False
        Me.PIC1.Visible = False
        '
        'PIC2
        '
        Me.PIC2.Location = New System.Drawing.Point(77, 146)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(115, 84)
        Me.PIC2.TabIndex = 6
        Me.PIC2.TabStop = False
        Me.PIC2.Visible = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.Location = New System.Drawing.Point(29, 28)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(70, 12)
        Me.LB1.TabIndex = 8
        Me.LB1.Text = "当たりテキスト"
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(10, 97)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 251)
        Me.PicBack.TabIndex = 10
        Me.PicBack.TabStop = False
        Me.PicBack.Visible = False
        '
        'BT7
        '
        Me.BT7.BackColor = System.Drawing.Color.White
        Me.BT7.Location = New System.Drawing.Point(116, 12)
        Me.BT7.Name = "BT7"
        Me.BT7.Size = New System.Drawing.Size(143, 36)
        Me.BT7.TabIndex = 11
        Me.BT7.Text = "ParaCheck"
        Me.BT7.UseVisualStyleBackColor = False
        Me.BT7.Visible = False
        '
        'PXC1
        '
        Me.PXC1.Location = New System.Drawing.Point(185, 210)
        Me.PXC1.Name = "PXC1"
        Me.PXC1.Size = New System.Drawing.Size(115, 84)
        Me.PXC1.TabIndex = 12
        Me.PXC1.TabStop = False
        Me.PXC1.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.ForeColor = System.Drawing.Color.White
        Me.LB2.Location = New System.Drawing.Point(222, 351)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(502, 48)
        Me.LB2.TabIndex = 13
        Me.LB2.Text = "--画像読み込み中！--"
        Me.LB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB2.Visible = False
        '
        'KZ_M5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(594, 419)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.PXC1)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.BT7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.BT3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.PicBack)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "KZ_M5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PXC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
    Friend WithEvents DISP_TM As Timer
    Friend WithEvents Button1 As Button
    Friend WithEvents BT3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents PIC1 As PictureBox
    Friend WithEvents PIC2 As PictureBox
    Friend WithEvents LB1 As Label
    Friend WithEvents PicBack As PictureBox
    Friend WithEvents BT7 As Button
    Friend WithEvents PXC1 As PictureBox
    Friend WithEvents LB2 As Label
End Class
