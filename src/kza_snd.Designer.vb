<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kza_snd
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
        Me.TX1 = New System.Windows.Forms.TextBox()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.TX2 = New System.Windows.Forms.TextBox()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TX3 = New System.Windows.Forms.TextBox()
        Me.BT3 = New System.Windows.Forms.Button()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.TX4 = New System.Windows.Forms.TextBox()
        Me.BT4 = New System.Windows.Forms.Button()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.TX5 = New System.Windows.Forms.TextBox()
        Me.BT5 = New System.Windows.Forms.Button()
        Me.CmdVol = New System.Windows.Forms.Button()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 24)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "抽選中"
        '
        'TX1
        '
        Me.TX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX1.Location = New System.Drawing.Point(110, 20)
        Me.TX1.Name = "TX1"
        Me.TX1.Size = New System.Drawing.Size(420, 22)
        Me.TX1.TabIndex = 1
        Me.TX1.ReadOnly = True
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.Location = New System.Drawing.Point(545, 19)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(88, 25)
        Me.BT1.TabIndex = 2
        Me.BT1.Text = "参照(&1)"
        Me.BT1.UseVisualStyleBackColor = True
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(20, 64)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "大当り"
        '
        'TX2
        '
        Me.TX2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX2.Location = New System.Drawing.Point(110, 60)
        Me.TX2.Name = "TX2"
        Me.TX2.Size = New System.Drawing.Size(420, 22)
        Me.TX2.TabIndex = 4
        Me.TX2.ReadOnly = True
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT2.Location = New System.Drawing.Point(545, 59)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(88, 25)
        Me.BT2.TabIndex = 5
        Me.BT2.Text = "参照(&2)"
        Me.BT2.UseVisualStyleBackColor = True
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(20, 104)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 6
        Me.LB3.Text = "当り"
        '
        'TX3
        '
        Me.TX3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX3.Location = New System.Drawing.Point(110, 100)
        Me.TX3.Name = "TX3"
        Me.TX3.Size = New System.Drawing.Size(420, 22)
        Me.TX3.TabIndex = 7
        Me.TX3.ReadOnly = True
        '
        'BT3
        '
        Me.BT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT3.Location = New System.Drawing.Point(545, 99)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(88, 25)
        Me.BT3.TabIndex = 8
        Me.BT3.Text = "参照(&3)"
        Me.BT3.UseVisualStyleBackColor = True
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(20, 144)
        Me.LB4.Name = "LB4"
        Me.LB4.TabIndex = 9
        Me.LB4.Text = "はずれ"
        '
        'TX4
        '
        Me.TX4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX4.Location = New System.Drawing.Point(110, 140)
        Me.TX4.Name = "TX4"
        Me.TX4.Size = New System.Drawing.Size(420, 22)
        Me.TX4.TabIndex = 10
        Me.TX4.ReadOnly = True
        '
        'BT4
        '
        Me.BT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT4.Location = New System.Drawing.Point(545, 139)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(88, 25)
        Me.BT4.TabIndex = 11
        Me.BT4.Text = "参照(&4)"
        Me.BT4.UseVisualStyleBackColor = True
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(20, 184)
        Me.LB5.Name = "LB5"
        Me.LB5.TabIndex = 12
        Me.LB5.Text = "リーチ"
        '
        'TX5
        '
        Me.TX5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX5.Location = New System.Drawing.Point(110, 180)
        Me.TX5.Name = "TX5"
        Me.TX5.Size = New System.Drawing.Size(420, 22)
        Me.TX5.TabIndex = 13
        Me.TX5.ReadOnly = True
        '
        'BT5
        '
        Me.BT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT5.Location = New System.Drawing.Point(545, 179)
        Me.BT5.Name = "BT5"
        Me.BT5.Size = New System.Drawing.Size(88, 25)
        Me.BT5.TabIndex = 14
        Me.BT5.Text = "参照(&5)"
        Me.BT5.UseVisualStyleBackColor = True
        '
        'CmdVol
        '
        Me.CmdVol.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdVol.Location = New System.Drawing.Point(20, 225)
        Me.CmdVol.Name = "CmdVol"
        Me.CmdVol.Size = New System.Drawing.Size(120, 25)
        Me.CmdVol.TabIndex = 15
        Me.CmdVol.Text = "音量(&V)"
        Me.CmdVol.UseVisualStyleBackColor = True
        '
        'CmdUpdate
        '
        Me.CmdUpdate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.Location = New System.Drawing.Point(545, 225)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 16
        Me.CmdUpdate.Text = "登録(&U)"
        Me.CmdUpdate.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "wav ファイル (*.wav)|*.wav"
        '
        'kza_snd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 265)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.CmdVol)
        Me.Controls.Add(Me.BT5)
        Me.Controls.Add(Me.TX5)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.BT4)
        Me.Controls.Add(Me.TX4)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.BT3)
        Me.Controls.Add(Me.TX3)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.TX2)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.TX1)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kza_snd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "共通設定 - サウンド"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents TX1 As System.Windows.Forms.TextBox
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents TX2 As System.Windows.Forms.TextBox
    Friend WithEvents BT2 As System.Windows.Forms.Button
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TX3 As System.Windows.Forms.TextBox
    Friend WithEvents BT3 As System.Windows.Forms.Button
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents TX4 As System.Windows.Forms.TextBox
    Friend WithEvents BT4 As System.Windows.Forms.Button
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents TX5 As System.Windows.Forms.TextBox
    Friend WithEvents BT5 As System.Windows.Forms.Button
    Friend WithEvents CmdVol As System.Windows.Forms.Button
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
