<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class k_tr7_p1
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
        Me.CmdU = New System.Windows.Forms.Button
        Me.CmdC = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TX2 = New System.Windows.Forms.TextBox
        Me.TX1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CmdU
        '
        Me.CmdU.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdU.Location = New System.Drawing.Point(184, 76)
        Me.CmdU.Name = "CmdU"
        Me.CmdU.Size = New System.Drawing.Size(88, 24)
        Me.CmdU.TabIndex = 50
        Me.CmdU.Text = "ＯＫ"
        Me.CmdU.UseVisualStyleBackColor = True
        '
        'CmdC
        '
        Me.CmdC.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdC.Location = New System.Drawing.Point(18, 76)
        Me.CmdC.Name = "CmdC"
        Me.CmdC.Size = New System.Drawing.Size(88, 24)
        Me.CmdC.TabIndex = 49
        Me.CmdC.Text = "キャンセル"
        Me.CmdC.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "確認"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 12)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "パスワード"
        '
        'TX2
        '
        Me.TX2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TX2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX2.Location = New System.Drawing.Point(98, 37)
        Me.TX2.Name = "TX2"
        Me.TX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TX2.Size = New System.Drawing.Size(174, 19)
        Me.TX2.TabIndex = 46
        '
        'TX1
        '
        Me.TX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TX1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TX1.Location = New System.Drawing.Point(98, 12)
        Me.TX1.Name = "TX1"
        Me.TX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TX1.Size = New System.Drawing.Size(174, 19)
        Me.TX1.TabIndex = 45
        '
        'k_tr7_p1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(287, 110)
        Me.Controls.Add(Me.CmdU)
        Me.Controls.Add(Me.CmdC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TX2)
        Me.Controls.Add(Me.TX1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "k_tr7_p1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "カスタマイズパスワードの設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdU As System.Windows.Forms.Button
    Friend WithEvents CmdC As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TX2 As System.Windows.Forms.TextBox
    Friend WithEvents TX1 As System.Windows.Forms.TextBox
End Class
