<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class k_tr2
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
        Me.NUD1 = New System.Windows.Forms.NumericUpDown()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.CmdRun = New System.Windows.Forms.Button()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.LB3 = New System.Windows.Forms.Label()
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 22)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "抽選回数"
        '
        'NUD1
        '
        Me.NUD1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUD1.Location = New System.Drawing.Point(110, 18)
        Me.NUD1.Name = "NUD1"
        Me.NUD1.Size = New System.Drawing.Size(90, 22)
        Me.NUD1.TabIndex = 1
        Me.NUD1.Minimum = 1
        Me.NUD1.Maximum = 10000
        Me.NUD1.Value = 1000
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(220, 22)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 2
        Me.LB2.Text = "確率"
        '
        'CB1
        '
        Me.CB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CB1.Location = New System.Drawing.Point(270, 18)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(140, 22)
        Me.CB1.TabIndex = 3
        Me.CB1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CmdRun
        '
        Me.CmdRun.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdRun.Location = New System.Drawing.Point(432, 17)
        Me.CmdRun.Name = "CmdRun"
        Me.CmdRun.Size = New System.Drawing.Size(88, 25)
        Me.CmdRun.TabIndex = 4
        Me.CmdRun.Text = "実行(&R)"
        Me.CmdRun.UseVisualStyleBackColor = True
        '
        'DGV1
        '
        Me.DGV1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV1.Location = New System.Drawing.Point(20, 55)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Size = New System.Drawing.Size(500, 380)
        Me.DGV1.TabIndex = 5
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.ReadOnly = True
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(20, 448)
        Me.LB3.Name = "LB3"
        Me.LB3.TabIndex = 6
        Me.LB3.Text = "抽選データは変更されません。"
        '
        'k_tr2
        '
        Me.AcceptButton = Me.CmdRun
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 480)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.CmdRun)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.NUD1)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "k_tr2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ツール－シュミレ－ション"
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents NUD1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents CmdRun As System.Windows.Forms.Button
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents LB3 As System.Windows.Forms.Label
End Class
