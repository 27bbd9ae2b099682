<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kzb_frs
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.TR1 = New System.Windows.Forms.TrackBar()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.TR2 = New System.Windows.Forms.TrackBar()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.TR3 = New System.Windows.Forms.TrackBar()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.TR4 = New System.Windows.Forms.TrackBar()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.TR5 = New System.Windows.Forms.TrackBar()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LBC0 = New System.Windows.Forms.Label()
        Me.LBC1 = New System.Windows.Forms.Label()
        Me.LBC2 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LBC3 = New System.Windows.Forms.Label()
        Me.LBC4 = New System.Windows.Forms.Label()
        Me.LBC5 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.LBC6 = New System.Windows.Forms.Label()
        Me.LBC7 = New System.Windows.Forms.Label()
        Me.LBC8 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 24)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "表示間隔"
        '
        'LBN1
        '
        Me.LBN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN1.Location = New System.Drawing.Point(200, 23)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(36, 19)
        Me.LBN1.TabIndex = 1
        Me.LBN1.Text = "**"
        Me.LBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR1
        '
        Me.TR1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR1.Location = New System.Drawing.Point(250, 20)
        Me.TR1.Name = "TR1"
        Me.TR1.Size = New System.Drawing.Size(260, 45)
        Me.TR1.TabIndex = 2
        Me.TR1.Minimum = 1
        Me.TR1.Maximum = 100
        Me.TR1.TickFrequency = 10
        Me.TR1.Value = 1
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(20, 74)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "リーチ表示間隔"
        '
        'LBN2
        '
        Me.LBN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN2.Location = New System.Drawing.Point(200, 73)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Size = New System.Drawing.Size(36, 19)
        Me.LBN2.TabIndex = 4
        Me.LBN2.Text = "**"
        Me.LBN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR2
        '
        Me.TR2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR2.Location = New System.Drawing.Point(250, 70)
        Me.TR2.Name = "TR2"
        Me.TR2.Size = New System.Drawing.Size(260, 45)
        Me.TR2.TabIndex = 5
        Me.TR2.Minimum = 1
        Me.TR2.Maximum = 100
        Me.TR2.TickFrequency = 10
        Me.TR2.Value = 1
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(20, 124)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 6
        Me.LB3.Text = "色の間隔 (抽選中)"
        '
        'LBN3
        '
        Me.LBN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN3.Location = New System.Drawing.Point(200, 123)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.Size = New System.Drawing.Size(36, 19)
        Me.LBN3.TabIndex = 7
        Me.LBN3.Text = "**"
        Me.LBN3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR3
        '
        Me.TR3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR3.Location = New System.Drawing.Point(250, 120)
        Me.TR3.Name = "TR3"
        Me.TR3.Size = New System.Drawing.Size(260, 45)
        Me.TR3.TabIndex = 8
        Me.TR3.Minimum = 1
        Me.TR3.Maximum = 100
        Me.TR3.TickFrequency = 10
        Me.TR3.Value = 1
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(20, 174)
        Me.LB4.Name = "LB4"
        Me.LB4.TabIndex = 9
        Me.LB4.Text = "色の間隔 (リーチ)"
        '
        'LBN4
        '
        Me.LBN4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN4.Location = New System.Drawing.Point(200, 173)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.Size = New System.Drawing.Size(36, 19)
        Me.LBN4.TabIndex = 10
        Me.LBN4.Text = "**"
        Me.LBN4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR4
        '
        Me.TR4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR4.Location = New System.Drawing.Point(250, 170)
        Me.TR4.Name = "TR4"
        Me.TR4.Size = New System.Drawing.Size(260, 45)
        Me.TR4.TabIndex = 11
        Me.TR4.Minimum = 1
        Me.TR4.Maximum = 100
        Me.TR4.TickFrequency = 10
        Me.TR4.Value = 1
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(20, 224)
        Me.LB5.Name = "LB5"
        Me.LB5.TabIndex = 12
        Me.LB5.Text = "色の間隔 (フラッシュ)"
        '
        'LBN5
        '
        Me.LBN5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN5.Location = New System.Drawing.Point(200, 223)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.Size = New System.Drawing.Size(36, 19)
        Me.LBN5.TabIndex = 13
        Me.LBN5.Text = "**"
        Me.LBN5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR5
        '
        Me.TR5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR5.Location = New System.Drawing.Point(250, 220)
        Me.TR5.Name = "TR5"
        Me.TR5.Size = New System.Drawing.Size(260, 45)
        Me.TR5.TabIndex = 14
        Me.TR5.Minimum = 1
        Me.TR5.Maximum = 100
        Me.TR5.TickFrequency = 10
        Me.TR5.Value = 1
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(530, 24)
        Me.LB6.Name = "LB6"
        Me.LB6.TabIndex = 15
        Me.LB6.Text = "単位 : 1/100 秒"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(20, 288)
        Me.LB7.Name = "LB7"
        Me.LB7.TabIndex = 16
        Me.LB7.Text = "抽選中"
        '
        'LBC0
        '
        Me.LBC0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC0.Location = New System.Drawing.Point(130, 280)
        Me.LBC0.Name = "LBC0"
        Me.LBC0.Size = New System.Drawing.Size(100, 32)
        Me.LBC0.TabIndex = 17
        Me.LBC0.Text = "抽選"
        Me.LBC0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC0.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC1
        '
        Me.LBC1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC1.Location = New System.Drawing.Point(240, 280)
        Me.LBC1.Name = "LBC1"
        Me.LBC1.Size = New System.Drawing.Size(100, 32)
        Me.LBC1.TabIndex = 18
        Me.LBC1.Text = "抽選"
        Me.LBC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC1.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC2
        '
        Me.LBC2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC2.Location = New System.Drawing.Point(350, 280)
        Me.LBC2.Name = "LBC2"
        Me.LBC2.Size = New System.Drawing.Size(100, 32)
        Me.LBC2.TabIndex = 19
        Me.LBC2.Text = "抽選"
        Me.LBC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC2.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(20, 333)
        Me.LB8.Name = "LB8"
        Me.LB8.TabIndex = 20
        Me.LB8.Text = "リーチ"
        '
        'LBC3
        '
        Me.LBC3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC3.Location = New System.Drawing.Point(130, 325)
        Me.LBC3.Name = "LBC3"
        Me.LBC3.Size = New System.Drawing.Size(100, 32)
        Me.LBC3.TabIndex = 21
        Me.LBC3.Text = "抽選"
        Me.LBC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC3.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC4
        '
        Me.LBC4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC4.Location = New System.Drawing.Point(240, 325)
        Me.LBC4.Name = "LBC4"
        Me.LBC4.Size = New System.Drawing.Size(100, 32)
        Me.LBC4.TabIndex = 22
        Me.LBC4.Text = "抽選"
        Me.LBC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC4.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC5
        '
        Me.LBC5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC5.Location = New System.Drawing.Point(350, 325)
        Me.LBC5.Name = "LBC5"
        Me.LBC5.Size = New System.Drawing.Size(100, 32)
        Me.LBC5.TabIndex = 23
        Me.LBC5.Text = "抽選"
        Me.LBC5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC5.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB9.Location = New System.Drawing.Point(20, 378)
        Me.LB9.Name = "LB9"
        Me.LB9.TabIndex = 24
        Me.LB9.Text = "フラッシュ"
        '
        'LBC6
        '
        Me.LBC6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC6.Location = New System.Drawing.Point(130, 370)
        Me.LBC6.Name = "LBC6"
        Me.LBC6.Size = New System.Drawing.Size(100, 32)
        Me.LBC6.TabIndex = 25
        Me.LBC6.Text = "抽選"
        Me.LBC6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC6.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC7
        '
        Me.LBC7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC7.Location = New System.Drawing.Point(240, 370)
        Me.LBC7.Name = "LBC7"
        Me.LBC7.Size = New System.Drawing.Size(100, 32)
        Me.LBC7.TabIndex = 26
        Me.LBC7.Text = "抽選"
        Me.LBC7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC7.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LBC8
        '
        Me.LBC8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBC8.Location = New System.Drawing.Point(350, 370)
        Me.LBC8.Name = "LBC8"
        Me.LBC8.Size = New System.Drawing.Size(100, 32)
        Me.LBC8.TabIndex = 27
        Me.LBC8.Text = "抽選"
        Me.LBC8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LBC8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LBC8.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB10.Location = New System.Drawing.Point(130, 418)
        Me.LB10.Name = "LB10"
        Me.LB10.TabIndex = 28
        Me.LB10.Text = "色を変える見本をクリックしてから、色を選びます。"
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.Location = New System.Drawing.Point(500, 286)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(88, 25)
        Me.BT1.TabIndex = 29
        Me.BT1.Text = "文字色(&F)"
        Me.BT1.UseVisualStyleBackColor = True
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT2.Location = New System.Drawing.Point(500, 326)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(88, 25)
        Me.BT2.TabIndex = 30
        Me.BT2.Text = "背景色(&B)"
        Me.BT2.UseVisualStyleBackColor = True
        '
        'CmdUpdate
        '
        Me.CmdUpdate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.Location = New System.Drawing.Point(500, 412)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 31
        Me.CmdUpdate.Text = "登録(&U)"
        Me.CmdUpdate.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        '
        'kzb_frs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 455)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.LBC8)
        Me.Controls.Add(Me.LBC7)
        Me.Controls.Add(Me.LBC6)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.LBC5)
        Me.Controls.Add(Me.LBC4)
        Me.Controls.Add(Me.LBC3)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LBC2)
        Me.Controls.Add(Me.LBC1)
        Me.Controls.Add(Me.LBC0)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.TR5)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.TR4)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.TR3)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TR2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.TR1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kzb_frs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選1 - 動作"
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents TR1 As System.Windows.Forms.TrackBar
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents TR2 As System.Windows.Forms.TrackBar
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents TR3 As System.Windows.Forms.TrackBar
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LBN4 As System.Windows.Forms.Label
    Friend WithEvents TR4 As System.Windows.Forms.TrackBar
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents TR5 As System.Windows.Forms.TrackBar
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LBC0 As System.Windows.Forms.Label
    Friend WithEvents LBC1 As System.Windows.Forms.Label
    Friend WithEvents LBC2 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LBC3 As System.Windows.Forms.Label
    Friend WithEvents LBC4 As System.Windows.Forms.Label
    Friend WithEvents LBC5 As System.Windows.Forms.Label
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents LBC6 As System.Windows.Forms.Label
    Friend WithEvents LBC7 As System.Windows.Forms.Label
    Friend WithEvents LBC8 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents BT2 As System.Windows.Forms.Button
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
