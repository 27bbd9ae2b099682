<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class k_rnd1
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
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.OP0 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.DTP3 = New System.Windows.Forms.DateTimePicker()
        Me.DTP4 = New System.Windows.Forms.DateTimePicker()
        Me.CK4 = New System.Windows.Forms.CheckBox()
        Me.NUD1 = New System.Windows.Forms.NumericUpDown()
        Me.NUD2 = New System.Windows.Forms.NumericUpDown()
        Me.CK5 = New System.Windows.Forms.CheckBox()
        Me.NUD3 = New System.Windows.Forms.NumericUpDown()
        Me.NUD4 = New System.Windows.Forms.NumericUpDown()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGV1
        '
        Me.DGV1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DGV1.Location = New System.Drawing.Point(20, 20)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Size = New System.Drawing.Size(860, 330)
        Me.DGV1.TabIndex = 0
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToDeleteRows = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 362)
        Me.LB1.Name = "LB1"
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "総本数"
        '
        'LBN1
        '
        Me.LBN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN1.Location = New System.Drawing.Point(90, 360)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Size = New System.Drawing.Size(80, 21)
        Me.LBN1.TabIndex = 2
        Me.LBN1.Text = "0"
        Me.LBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(200, 360)
        Me.CK1.Name = "CK1"
        Me.CK1.TabIndex = 3
        Me.CK1.Text = "確率を手入力する (最後の種類は残り)"
        Me.CK1.UseVisualStyleBackColor = True
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.OP0)
        Me.GB1.Controls.Add(Me.OP1)
        Me.GB1.Controls.Add(Me.OP2)
        Me.GB1.Controls.Add(Me.CK2)
        Me.GB1.Controls.Add(Me.DTP1)
        Me.GB1.Controls.Add(Me.DTP2)
        Me.GB1.Controls.Add(Me.CK3)
        Me.GB1.Controls.Add(Me.DTP3)
        Me.GB1.Controls.Add(Me.DTP4)
        Me.GB1.Controls.Add(Me.CK4)
        Me.GB1.Controls.Add(Me.NUD1)
        Me.GB1.Controls.Add(Me.NUD2)
        Me.GB1.Controls.Add(Me.CK5)
        Me.GB1.Controls.Add(Me.NUD3)
        Me.GB1.Controls.Add(Me.NUD4)
        Me.GB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GB1.Location = New System.Drawing.Point(20, 395)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(860, 150)
        Me.GB1.TabIndex = 4
        Me.GB1.Text = "特別確率"
        '
        'OP0
        '
        Me.OP0.AutoSize = True
        Me.OP0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP0.Location = New System.Drawing.Point(15, 25)
        Me.OP0.Name = "OP0"
        Me.OP0.TabIndex = 5
        Me.OP0.Text = "なし"
        Me.OP0.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(15, 60)
        Me.OP1.Name = "OP1"
        Me.OP1.TabIndex = 6
        Me.OP1.Text = "時間帯"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(15, 105)
        Me.OP2.Name = "OP2"
        Me.OP2.TabIndex = 7
        Me.OP2.Text = "抽選番号"
        Me.OP2.UseVisualStyleBackColor = True
        '
        'CK2
        '
        Me.CK2.AutoSize = True
        Me.CK2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK2.Location = New System.Drawing.Point(120, 45)
        Me.CK2.Name = "CK2"
        Me.CK2.TabIndex = 8
        Me.CK2.Text = "時間帯1 (特1)"
        Me.CK2.UseVisualStyleBackColor = True
        '
        'DTP1
        '
        Me.DTP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DTP1.Location = New System.Drawing.Point(260, 42)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(100, 22)
        Me.DTP1.TabIndex = 9
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP1.CustomFormat = "HH:mm:ss"
        Me.DTP1.ShowUpDown = True
        '
        'DTP2
        '
        Me.DTP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DTP2.Location = New System.Drawing.Point(380, 42)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(100, 22)
        Me.DTP2.TabIndex = 10
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP2.CustomFormat = "HH:mm:ss"
        Me.DTP2.ShowUpDown = True
        '
        'CK3
        '
        Me.CK3.AutoSize = True
        Me.CK3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK3.Location = New System.Drawing.Point(500, 45)
        Me.CK3.Name = "CK3"
        Me.CK3.TabIndex = 11
        Me.CK3.Text = "時間帯2 (特2)"
        Me.CK3.UseVisualStyleBackColor = True
        '
        'DTP3
        '
        Me.DTP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DTP3.Location = New System.Drawing.Point(640, 42)
        Me.DTP3.Name = "DTP3"
        Me.DTP3.Size = New System.Drawing.Size(100, 22)
        Me.DTP3.TabIndex = 12
        Me.DTP3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP3.CustomFormat = "HH:mm:ss"
        Me.DTP3.ShowUpDown = True
        '
        'DTP4
        '
        Me.DTP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DTP4.Location = New System.Drawing.Point(750, 42)
        Me.DTP4.Name = "DTP4"
        Me.DTP4.Size = New System.Drawing.Size(100, 22)
        Me.DTP4.TabIndex = 13
        Me.DTP4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP4.CustomFormat = "HH:mm:ss"
        Me.DTP4.ShowUpDown = True
        '
        'CK4
        '
        Me.CK4.AutoSize = True
        Me.CK4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK4.Location = New System.Drawing.Point(120, 105)
        Me.CK4.Name = "CK4"
        Me.CK4.TabIndex = 14
        Me.CK4.Text = "番号範囲1 (特3)"
        Me.CK4.UseVisualStyleBackColor = True
        '
        'NUD1
        '
        Me.NUD1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUD1.Location = New System.Drawing.Point(260, 102)
        Me.NUD1.Name = "NUD1"
        Me.NUD1.Size = New System.Drawing.Size(100, 22)
        Me.NUD1.TabIndex = 15
        Me.NUD1.Maximum = 99999999
        '
        'NUD2
        '
        Me.NUD2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUD2.Location = New System.Drawing.Point(380, 102)
        Me.NUD2.Name = "NUD2"
        Me.NUD2.Size = New System.Drawing.Size(100, 22)
        Me.NUD2.TabIndex = 16
        Me.NUD2.Maximum = 99999999
        '
        'CK5
        '
        Me.CK5.AutoSize = True
        Me.CK5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK5.Location = New System.Drawing.Point(500, 105)
        Me.CK5.Name = "CK5"
        Me.CK5.TabIndex = 17
        Me.CK5.Text = "番号範囲2 (特4)"
        Me.CK5.UseVisualStyleBackColor = True
        '
        'NUD3
        '
        Me.NUD3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUD3.Location = New System.Drawing.Point(640, 102)
        Me.NUD3.Name = "NUD3"
        Me.NUD3.Size = New System.Drawing.Size(100, 22)
        Me.NUD3.TabIndex = 18
        Me.NUD3.Maximum = 99999999
        '
        'NUD4
        '
        Me.NUD4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUD4.Location = New System.Drawing.Point(750, 102)
        Me.NUD4.Name = "NUD4"
        Me.NUD4.Size = New System.Drawing.Size(100, 22)
        Me.NUD4.TabIndex = 19
        Me.NUD4.Maximum = 99999999
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(20, 560)
        Me.LB2.Name = "LB2"
        Me.LB2.TabIndex = 20
        Me.LB2.Text = "確率は 0～1 の小数、上限はその種類が特別確率で出る本数です。"
        '
        'CmdUpdate
        '
        Me.CmdUpdate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.Location = New System.Drawing.Point(792, 556)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 21
        Me.CmdUpdate.Text = "登録(&U)"
        Me.CmdUpdate.UseVisualStyleBackColor = True
        '
        'k_rnd1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 595)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.DGV1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "k_rnd1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "共通設定 - 本数/確率"
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP0 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents DTP3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CK4 As System.Windows.Forms.CheckBox
    Friend WithEvents NUD1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CK5 As System.Windows.Forms.CheckBox
    Friend WithEvents NUD3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
End Class
