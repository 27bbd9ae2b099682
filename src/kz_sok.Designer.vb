<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kz_sok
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
        Me.CmdClr1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LBNM = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'CmdClr1
        '
        Me.CmdClr1.AccessibleDescription = ""
        Me.CmdClr1.Enabled = False
        Me.CmdClr1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr1.Location = New System.Drawing.Point(376, 74)
        Me.CmdClr1.Name = "CmdClr1"
        Me.CmdClr1.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr1.TabIndex = 0
        Me.CmdClr1.Text = "クリア(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdClr1, "プレイ中のデータをクリアします。")
        Me.CmdClr1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(236, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ゲームを最初から始める時の処理です。"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(377, 17)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(86, 19)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "クリアボタンを有効にします。")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(258, 74)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(62, 15)
        Me.LB1.TabIndex = 4
        Me.LB1.Text = "(クリア済)"
        '
        'LBNM
        '
        Me.LBNM.AutoSize = True
        Me.LBNM.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBNM.Location = New System.Drawing.Point(22, 74)
        Me.LBNM.Name = "LBNM"
        Me.LBNM.Size = New System.Drawing.Size(37, 15)
        Me.LBNM.TabIndex = 6
        Me.LBNM.Text = "MSG"
        '
        'kz_sok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 110)
        Me.Controls.Add(Me.LBNM)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdClr1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kz_sok"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ゲーム - 新規ゲーム"
        Me.ToolTip1.SetToolTip(Me, "クリアボタンを有効にします。")
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdClr1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LBNM As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
