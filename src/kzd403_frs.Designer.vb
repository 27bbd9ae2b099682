<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kzd403_frs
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.TR1 = New System.Windows.Forms.TrackBar()
        Me.CmdTst1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.TR2 = New System.Windows.Forms.TrackBar()
        Me.CmdTst2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TR9 = New System.Windows.Forms.TrackBar()
        Me.CmdTst9 = New System.Windows.Forms.Button()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(157, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "スピード1が最速です。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "回転中"
        '
        'LBN1
        '
        Me.LBN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN1.Location = New System.Drawing.Point(101, 54)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(36, 19)
        Me.LBN1.TabIndex = 2
        Me.LBN1.Text = "**"
        Me.LBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR1
        '
        Me.TR1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR1.Location = New System.Drawing.Point(157, 51)
        Me.TR1.Name = "TR1"
        Me.TR1.Size = New System.Drawing.Size(183, 45)
        Me.TR1.TabIndex = 3
        Me.TR1.Minimum = 1
        Me.TR1.Maximum = 50
        Me.TR1.TickFrequency = 10
        Me.TR1.Value = 1
        '
        'CmdTst1
        '
        Me.CmdTst1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst1.Location = New System.Drawing.Point(373, 55)
        Me.CmdTst1.Name = "CmdTst1"
        Me.CmdTst1.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst1.TabIndex = 4
        Me.CmdTst1.Text = "テスト(&A)"
        Me.CmdTst1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "リーチ時"
        '
        'LBN2
        '
        Me.LBN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN2.Location = New System.Drawing.Point(101, 99)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Size = New System.Drawing.Size(36, 19)
        Me.LBN2.TabIndex = 6
        Me.LBN2.Text = "**"
        Me.LBN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TR2
        '
        Me.TR2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR2.Location = New System.Drawing.Point(157, 96)
        Me.TR2.Name = "TR2"
        Me.TR2.Size = New System.Drawing.Size(183, 45)
        Me.TR2.TabIndex = 7
        Me.TR2.Minimum = 1
        Me.TR2.Maximum = 50
        Me.TR2.TickFrequency = 10
        Me.TR2.Value = 1
        '
        'CmdTst2
        '
        Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst2.Location = New System.Drawing.Point(373, 99)
        Me.CmdTst2.Name = "CmdTst2"
        Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst2.TabIndex = 8
        Me.CmdTst2.Text = "テスト(&B)"
        Me.CmdTst2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "フラッシュ時"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(95, 165)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 10
        Me.LB3.Text = "**/**秒"
        '
        'TR9
        '
        Me.TR9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TR9.Location = New System.Drawing.Point(157, 141)
        Me.TR9.Name = "TR9"
        Me.TR9.Size = New System.Drawing.Size(183, 45)
        Me.TR9.TabIndex = 11
        Me.TR9.Minimum = 1
        Me.TR9.Maximum = 100
        Me.TR9.TickFrequency = 10
        Me.TR9.Value = 1
        '
        'CmdTst9
        '
        Me.CmdTst9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst9.Location = New System.Drawing.Point(373, 144)
        Me.CmdTst9.Name = "CmdTst9"
        Me.CmdTst9.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst9.TabIndex = 12
        Me.CmdTst9.Text = "テスト(&I)"
        Me.CmdTst9.UseVisualStyleBackColor = True
        '
        'CmdUpdate
        '
        Me.CmdUpdate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.Location = New System.Drawing.Point(373, 200)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 13
        Me.CmdUpdate.Text = "登録(&U)"
        Me.CmdUpdate.UseVisualStyleBackColor = True
        '
        'kzd403_frs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 240)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.CmdTst9)
        Me.Controls.Add(Me.TR9)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CmdTst2)
        Me.Controls.Add(Me.TR2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CmdTst1)
        Me.Controls.Add(Me.TR1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kzd403_frs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選4 - 動作"
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents TR1 As System.Windows.Forms.TrackBar
    Friend WithEvents CmdTst1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents TR2 As System.Windows.Forms.TrackBar
    Friend WithEvents CmdTst2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TR9 As System.Windows.Forms.TrackBar
    Friend WithEvents CmdTst9 As System.Windows.Forms.Button
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
End Class
