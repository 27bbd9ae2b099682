<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ata_hyo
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
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.CmdEnd = New System.Windows.Forms.Button()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV1.Location = New System.Drawing.Point(20, 20)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Size = New System.Drawing.Size(520, 400)
        Me.DGV1.TabIndex = 0
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 437)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "総本数"
        '
        'LBN1
        '
        Me.LBN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN1.Location = New System.Drawing.Point(80, 434)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(70, 21)
        Me.LBN1.TabIndex = 2
        Me.LBN1.Text = "0"
        Me.LBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(170, 437)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "当選"
        '
        'LBN2
        '
        Me.LBN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN2.Location = New System.Drawing.Point(215, 434)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Size = New System.Drawing.Size(70, 21)
        Me.LBN2.TabIndex = 4
        Me.LBN2.Text = "0"
        Me.LBN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(305, 437)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 5
        Me.LB3.Text = "残り"
        '
        'LBN3
        '
        Me.LBN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN3.Location = New System.Drawing.Point(350, 434)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.Size = New System.Drawing.Size(70, 21)
        Me.LBN3.TabIndex = 6
        Me.LBN3.Text = "0"
        Me.LBN3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdEnd
        '
        Me.CmdEnd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(452, 432)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(88, 25)
        Me.CmdEnd.TabIndex = 7
        Me.CmdEnd.Text = "閉じる(&X)"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'Ata_hyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CmdEnd
        Me.ClientSize = New System.Drawing.Size(560, 475)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.DGV1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ata_hyo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ゲーム - 当選状況"
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LBN3 As System.Windows.Forms.Label
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
