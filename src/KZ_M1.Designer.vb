<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KZ_M1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TMR_SLT1 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_SLT2 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_BK1 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_BK2 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        Me.LBB0 = New System.Windows.Forms.Label()
        Me.LBB1 = New System.Windows.Forms.Label()
        Me.LBB3 = New System.Windows.Forms.Label()
        Me.LBB2 = New System.Windows.Forms.Label()
        Me.LBB7 = New System.Windows.Forms.Label()
        Me.LBB6 = New System.Windows.Forms.Label()
        Me.LBB5 = New System.Windows.Forms.Label()
        Me.LBB4 = New System.Windows.Forms.Label()
        Me.LBB15 = New System.Windows.Forms.Label()
        Me.LBB14 = New System.Windows.Forms.Label()
        Me.LBB13 = New System.Windows.Forms.Label()
        Me.LBB12 = New System.Windows.Forms.Label()
        Me.LBB11 = New System.Windows.Forms.Label()
        Me.LBB10 = New System.Windows.Forms.Label()
        Me.LBB9 = New System.Windows.Forms.Label()
        Me.LBB8 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LBALL = New System.Windows.Forms.Label()
        Me.DISP_TM = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TMR_SLT1
        '
        '
        'TMR_SLT2
        '
        '
        'TMR_BK1
        '
        '
        'TMR_BK2
        '
        '
        'TMR_BK3
        '
        '
        'LBB0
        '
        Me.LBB0.AutoSize = True
        Me.LBB0.BackColor = System.Drawing.Color.Transparent
        Me.LBB0.Location = New System.Drawing.Point(59, 71)
        Me.LBB0.Name = "LBB0"
        Me.LBB0.Size = New System.Drawing.Size(33, 12)
        Me.LBB0.TabIndex = 22
        Me.LBB0.Text = "LBB0"
        Me.LBB0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB1
        '
        Me.LBB1.AutoSize = True
        Me.LBB1.BackColor = System.Drawing.Color.Transparent
        Me.LBB1.Location = New System.Drawing.Point(59, 95)
        Me.LBB1.Name = "LBB1"
        Me.LBB1.Size = New System.Drawing.Size(33, 12)
        Me.LBB1.TabIndex = 23
        Me.LBB1.Text = "LBB1"
        Me.LBB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB3
        '
        Me.LBB3.AutoSize = True
        Me.LBB3.BackColor = System.Drawing.Color.Transparent
        Me.LBB3.Location = New System.Drawing.Point(59, 149)
        Me.LBB3.Name = "LBB3"
        Me.LBB3.Size = New System.Drawing.Size(33, 12)
        Me.LBB3.TabIndex = 25
        Me.LBB3.Text = "LBB3"
        Me.LBB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB2
        '
        Me.LBB2.AutoSize = True
        Me.LBB2.BackColor = System.Drawing.Color.Transparent
        Me.LBB2.Location = New System.Drawing.Point(59, 125)
        Me.LBB2.Name = "LBB2"
        Me.LBB2.Size = New System.Drawing.Size(33, 12)
        Me.LBB2.TabIndex = 24
        Me.LBB2.Text = "LBB2"
        Me.LBB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB7
        '
        Me.LBB7.AutoSize = True
        Me.LBB7.BackColor = System.Drawing.Color.Transparent
        Me.LBB7.Location = New System.Drawing.Point(114, 149)
        Me.LBB7.Name = "LBB7"
        Me.LBB7.Size = New System.Drawing.Size(33, 12)
        Me.LBB7.TabIndex = 29
        Me.LBB7.Text = "LBB7"
        Me.LBB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB6
        '
        Me.LBB6.AutoSize = True
        Me.LBB6.BackColor = System.Drawing.Color.Transparent
        Me.LBB6.Location = New System.Drawing.Point(114, 125)
        Me.LBB6.Name = "LBB6"
        Me.LBB6.Size = New System.Drawing.Size(33, 12)
        Me.LBB6.TabIndex = 28
        Me.LBB6.Text = "LBB6"
        Me.LBB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB5
        '
        Me.LBB5.AutoSize = True
        Me.LBB5.BackColor = System.Drawing.Color.Transparent
        Me.LBB5.Location = New System.Drawing.Point(114, 95)
        Me.LBB5.Name = "LBB5"
        Me.LBB5.Size = New System.Drawing.Size(33, 12)
        Me.LBB5.TabIndex = 27
        Me.LBB5.Text = "LBB5"
        Me.LBB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB4
        '
        Me.LBB4.AutoSize = True
        Me.LBB4.BackColor = System.Drawing.Color.Transparent
        Me.LBB4.Location = New System.Drawing.Point(114, 71)
        Me.LBB4.Name = "LBB4"
        Me.LBB4.Size = New System.Drawing.Size(33, 12)
        Me.LBB4.TabIndex = 26
        Me.LBB4.Text = "LBB4"
        Me.LBB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB15
        '
        Me.LBB15.AutoSize = True
        Me.LBB15.BackColor = System.Drawing.Color.Transparent
        Me.LBB15.Location = New System.Drawing.Point(247, 106)
        Me.LBB15.Name = "LBB15"
        Me.LBB15.Size = New System.Drawing.Size(39, 12)
        Me.LBB15.TabIndex = 37
        Me.LBB15.Text = "LBB15"
        Me.LBB15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB14
        '
        Me.LBB14.AutoSize = True
        Me.LBB14.BackColor = System.Drawing.Color.Transparent
        Me.LBB14.Location = New System.Drawing.Point(229, 82)
        Me.LBB14.Name = "LBB14"
        Me.LBB14.Size = New System.Drawing.Size(39, 12)
        Me.LBB14.TabIndex = 36
        Me.LBB14.Text = "LBB14"
        Me.LBB14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB13
        '
        Me.LBB13.AutoSize = True
        Me.LBB13.BackColor = System.Drawing.Color.Transparent
        Me.LBB13.Location = New System.Drawing.Point(229, 52)
        Me.LBB13.Name = "LBB13"
        Me.LBB13.Size = New System.Drawing.Size(39, 12)
        Me.LBB13.TabIndex = 35
        Me.LBB13.Text = "LBB13"
        Me.LBB13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB12
        '
        Me.LBB12.AutoSize = True
        Me.LBB12.BackColor = System.Drawing.Color.Transparent
        Me.LBB12.Location = New System.Drawing.Point(229, 28)
        Me.LBB12.Name = "LBB12"
        Me.LBB12.Size = New System.Drawing.Size(39, 12)
        Me.LBB12.TabIndex = 34
        Me.LBB12.Text = "LBB12"
        Me.LBB12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB11
        '
        Me.LBB11.AutoSize = True
        Me.LBB11.BackColor = System.Drawing.Color.Transparent
        Me.LBB11.Location = New System.Drawing.Point(174, 106)
        Me.LBB11.Name = "LBB11"
        Me.LBB11.Size = New System.Drawing.Size(39, 12)
        Me.LBB11.TabIndex = 33
        Me.LBB11.Text = "LBB11"
        Me.LBB11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB10
        '
        Me.LBB10.AutoSize = True
        Me.LBB10.BackColor = System.Drawing.Color.Transparent
        Me.LBB10.Location = New System.Drawing.Point(174, 82)
        Me.LBB10.Name = "LBB10"
        Me.LBB10.Size = New System.Drawing.Size(39, 12)
        Me.LBB10.TabIndex = 32
        Me.LBB10.Text = "LBB10"
        Me.LBB10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB9
        '
        Me.LBB9.AutoSize = True
        Me.LBB9.BackColor = System.Drawing.Color.Transparent
        Me.LBB9.Location = New System.Drawing.Point(174, 52)
        Me.LBB9.Name = "LBB9"
        Me.LBB9.Size = New System.Drawing.Size(33, 12)
        Me.LBB9.TabIndex = 31
        Me.LBB9.Text = "LBB9"
        Me.LBB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBB8
        '
        Me.LBB8.AutoSize = True
        Me.LBB8.BackColor = System.Drawing.Color.Transparent
        Me.LBB8.Location = New System.Drawing.Point(174, 28)
        Me.LBB8.Name = "LBB8"
        Me.LBB8.Size = New System.Drawing.Size(33, 12)
        Me.LBB8.TabIndex = 30
        Me.LBB8.Text = "LBB8"
        Me.LBB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(62, 205)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(25, 12)
        Me.LB2.TabIndex = 38
        Me.LB2.Text = "LB2"
        '
        'LBALL
        '
        Me.LBALL.BackColor = System.Drawing.Color.Transparent
        Me.LBALL.Location = New System.Drawing.Point(304, 167)
        Me.LBALL.Name = "LBALL"
        Me.LBALL.Size = New System.Drawing.Size(25, 12)
        Me.LBALL.TabIndex = 39
        Me.LBALL.Text = "LBALL"
        Me.LBALL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DISP_TM
        '
        Me.DISP_TM.Interval = 1000
        '
        'KZ_M1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 347)
        Me.ControlBox = False
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LBB15)
        Me.Controls.Add(Me.LBB14)
        Me.Controls.Add(Me.LBB13)
        Me.Controls.Add(Me.LBB12)
        Me.Controls.Add(Me.LBB11)
        Me.Controls.Add(Me.LBB10)
        Me.Controls.Add(Me.LBB9)
        Me.Controls.Add(Me.LBB8)
        Me.Controls.Add(Me.LBB7)
        Me.Controls.Add(Me.LBB6)
        Me.Controls.Add(Me.LBB5)
        Me.Controls.Add(Me.LBB4)
        Me.Controls.Add(Me.LBB3)
        Me.Controls.Add(Me.LBB2)
        Me.Controls.Add(Me.LBB1)
        Me.Controls.Add(Me.LBB0)
        Me.Controls.Add(Me.LBALL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KZ_M1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "bmain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TMR_SLT1 As System.Windows.Forms.Timer
    Friend WithEvents TMR_SLT2 As System.Windows.Forms.Timer
    Friend WithEvents TMR_BK1 As System.Windows.Forms.Timer
    Friend WithEvents TMR_BK2 As System.Windows.Forms.Timer
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
    Friend WithEvents LBB0 As System.Windows.Forms.Label
    Friend WithEvents LBB1 As System.Windows.Forms.Label
    Friend WithEvents LBB3 As System.Windows.Forms.Label
    Friend WithEvents LBB2 As System.Windows.Forms.Label
    Friend WithEvents LBB7 As System.Windows.Forms.Label
    Friend WithEvents LBB6 As System.Windows.Forms.Label
    Friend WithEvents LBB5 As System.Windows.Forms.Label
    Friend WithEvents LBB4 As System.Windows.Forms.Label
    Friend WithEvents LBB15 As System.Windows.Forms.Label
    Friend WithEvents LBB14 As System.Windows.Forms.Label
    Friend WithEvents LBB13 As System.Windows.Forms.Label
    Friend WithEvents LBB12 As System.Windows.Forms.Label
    Friend WithEvents LBB11 As System.Windows.Forms.Label
    Friend WithEvents LBB10 As System.Windows.Forms.Label
    Friend WithEvents LBB9 As System.Windows.Forms.Label
    Friend WithEvents LBB8 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LBALL As System.Windows.Forms.Label
    Friend WithEvents DISP_TM As System.Windows.Forms.Timer
End Class
