<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kze504_frs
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
        Me.TR1 = New System.Windows.Forms.TrackBar()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TR2 = New System.Windows.Forms.TrackBar()
        Me.CmdInit = New System.Windows.Forms.Button()
        Me.CmdSet = New System.Windows.Forms.Button()
        Me.TR5 = New System.Windows.Forms.TrackBar()
        Me.TR4 = New System.Windows.Forms.TrackBar()
        Me.TR6 = New System.Windows.Forms.TrackBar()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.LBN5 = New System.Windows.Forms.Label()
        Me.LBN4 = New System.Windows.Forms.Label()
        Me.LBN6 = New System.Windows.Forms.Label()
        Me.TR3 = New System.Windows.Forms.TrackBar()
        Me.LBN3 = New System.Windows.Forms.Label()
        Me.TR9 = New System.Windows.Forms.TrackBar()
        Me.CmdTst9 = New System.Windows.Forms.Button()
        Me.CmdTst1 = New System.Windows.Forms.Button()
        Me.CmdTst2 = New System.Windows.Forms.Button()
        Me.CmdTst3 = New System.Windows.Forms.Button()
        Me.LBN7 = New System.Windows.Forms.Label()
        Me.TR7 = New System.Windows.Forms.TrackBar()
        Me.LBN8 = New System.Windows.Forms.Label()
        Me.TR8 = New System.Windows.Forms.TrackBar()
        Me.CmdTst6 = New System.Windows.Forms.Button()
        Me.CmdTst5 = New System.Windows.Forms.Button()
        Me.CmdTst4 = New System.Windows.Forms.Button()
        Me.TR12 = New System.Windows.Forms.TrackBar()
        Me.LBN12 = New System.Windows.Forms.Label()
        Me.TR11 = New System.Windows.Forms.TrackBar()
        Me.LBN11 = New System.Windows.Forms.Label()
        Me.TR10 = New System.Windows.Forms.TrackBar()
        Me.LBN10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP9 = New System.Windows.Forms.RadioButton()
        Me.OP8 = New System.Windows.Forms.RadioButton()
        Me.OP7 = New System.Windows.Forms.RadioButton()
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TR10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TR1
        '
        Me.TR1.Location = New System.Drawing.Point(157, 51)
        Me.TR1.Maximum = 50
        Me.TR1.Name = "TR1"
        Me.TR1.Size = New System.Drawing.Size(183, 45)
        Me.TR1.TabIndex = 1
        Me.TR1.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR1, "抽選中の文字の表示間隔を設定します。")
        Me.TR1.Value = 1
        '
        'LBN1
        '
        Me.LBN1.BackColor = System.Drawing.SystemColors.Control
        Me.LBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN1.Location = New System.Drawing.Point(101, 54)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN1.Size = New System.Drawing.Size(36, 19)
        Me.LBN1.TabIndex = 58
        Me.LBN1.Text = "**"
        Me.LBN1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN1, "動作時の画面の回転スピードです。")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(12, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(67, 15)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "通常回転"
        '
        'CmdUpdate
        '
        Me.CmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.CmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdUpdate.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUpdate.Location = New System.Drawing.Point(796, 419)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdUpdate.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpdate.TabIndex = 2
        Me.CmdUpdate.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpdate, "設定を登録します。")
        Me.CmdUpdate.UseVisualStyleBackColor = False
        '
        'TR2
        '
        Me.TR2.Location = New System.Drawing.Point(157, 90)
        Me.TR2.Maximum = 50
        Me.TR2.Name = "TR2"
        Me.TR2.Size = New System.Drawing.Size(183, 45)
        Me.TR2.TabIndex = 61
        Me.TR2.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR2, "リーチの時の文字の表示間隔を設定します。")
        Me.TR2.Value = 1
        '
        'CmdInit
        '
        Me.CmdInit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdInit.Location = New System.Drawing.Point(696, 419)
        Me.CmdInit.Name = "CmdInit"
        Me.CmdInit.Size = New System.Drawing.Size(88, 25)
        Me.CmdInit.TabIndex = 68
        Me.CmdInit.Text = "初期値(&K)"
        Me.ToolTip1.SetToolTip(Me.CmdInit, "初期値に設定します。")
        Me.CmdInit.UseVisualStyleBackColor = True
        '
        'CmdSet
        '
        Me.CmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSet.Location = New System.Drawing.Point(373, 346)
        Me.CmdSet.Name = "CmdSet"
        Me.CmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSet.Size = New System.Drawing.Size(88, 25)
        Me.CmdSet.TabIndex = 69
        Me.CmdSet.Text = "自動(&G)"
        Me.ToolTip1.SetToolTip(Me.CmdSet, "回転の自動設定です。")
        Me.CmdSet.UseVisualStyleBackColor = False
        '
        'TR5
        '
        Me.TR5.Location = New System.Drawing.Point(637, 85)
        Me.TR5.Maximum = 100
        Me.TR5.Name = "TR5"
        Me.TR5.Size = New System.Drawing.Size(183, 45)
        Me.TR5.TabIndex = 78
        Me.TR5.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR5, "リーチの時の文字の表示間隔を設定します。")
        Me.TR5.Value = 1
        '
        'TR4
        '
        Me.TR4.Location = New System.Drawing.Point(637, 50)
        Me.TR4.Maximum = 100
        Me.TR4.Name = "TR4"
        Me.TR4.Size = New System.Drawing.Size(183, 45)
        Me.TR4.TabIndex = 73
        Me.TR4.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR4, "抽選中の文字の表示間隔を設定します。")
        Me.TR4.Value = 1
        '
        'TR6
        '
        Me.TR6.Location = New System.Drawing.Point(638, 122)
        Me.TR6.Maximum = 100
        Me.TR6.Name = "TR6"
        Me.TR6.Size = New System.Drawing.Size(183, 45)
        Me.TR6.TabIndex = 81
        Me.TR6.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR6, "リーチの時の文字の表示間隔を設定します。")
        Me.TR6.Value = 1
        '
        'LBN2
        '
        Me.LBN2.BackColor = System.Drawing.SystemColors.Control
        Me.LBN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN2.Location = New System.Drawing.Point(101, 89)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN2.Size = New System.Drawing.Size(36, 19)
        Me.LBN2.TabIndex = 59
        Me.LBN2.Text = "**"
        Me.LBN2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN2, "リーチ時の画面の回転スピードです。")
        '
        'LBN5
        '
        Me.LBN5.BackColor = System.Drawing.SystemColors.Control
        Me.LBN5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN5.Location = New System.Drawing.Point(580, 85)
        Me.LBN5.Name = "LBN5"
        Me.LBN5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN5.Size = New System.Drawing.Size(36, 19)
        Me.LBN5.TabIndex = 76
        Me.LBN5.Text = "**"
        Me.LBN5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN5, "左右に移動するリーチの配分率です。")
        '
        'LBN4
        '
        Me.LBN4.BackColor = System.Drawing.SystemColors.Control
        Me.LBN4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN4.Location = New System.Drawing.Point(580, 50)
        Me.LBN4.Name = "LBN4"
        Me.LBN4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN4.Size = New System.Drawing.Size(36, 19)
        Me.LBN4.TabIndex = 75
        Me.LBN4.Text = "**"
        Me.LBN4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN4, "順方向に回転するリーチの配分率です。")
        '
        'LBN6
        '
        Me.LBN6.BackColor = System.Drawing.SystemColors.Control
        Me.LBN6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN6.Location = New System.Drawing.Point(581, 122)
        Me.LBN6.Name = "LBN6"
        Me.LBN6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN6.Size = New System.Drawing.Size(36, 19)
        Me.LBN6.TabIndex = 79
        Me.LBN6.Text = "**"
        Me.LBN6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN6, "前後に回転するリーチの配分率です。")
        '
        'TR3
        '
        Me.TR3.Location = New System.Drawing.Point(157, 126)
        Me.TR3.Maximum = 50
        Me.TR3.Name = "TR3"
        Me.TR3.Size = New System.Drawing.Size(183, 45)
        Me.TR3.TabIndex = 87
        Me.TR3.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR3, "リーチの時の文字の表示間隔を設定します。")
        Me.TR3.Value = 1
        '
        'LBN3
        '
        Me.LBN3.BackColor = System.Drawing.SystemColors.Control
        Me.LBN3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN3.Location = New System.Drawing.Point(101, 124)
        Me.LBN3.Name = "LBN3"
        Me.LBN3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN3.Size = New System.Drawing.Size(36, 19)
        Me.LBN3.TabIndex = 85
        Me.LBN3.Text = "**"
        Me.LBN3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN3, "リーチ時の画面の回転スピードです。")
        '
        'TR9
        '
        Me.TR9.Location = New System.Drawing.Point(157, 424)
        Me.TR9.Maximum = 100
        Me.TR9.Minimum = 1
        Me.TR9.Name = "TR9"
        Me.TR9.Size = New System.Drawing.Size(183, 45)
        Me.TR9.TabIndex = 90
        Me.TR9.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR9, "フラッシュ時の文字の表示間隔を設定します。")
        Me.TR9.Value = 1
        '
        'CmdTst9
        '
        Me.CmdTst9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst9.Location = New System.Drawing.Point(373, 419)
        Me.CmdTst9.Name = "CmdTst9"
        Me.CmdTst9.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst9.TabIndex = 92
        Me.CmdTst9.Text = "テスト(&I)"
        Me.ToolTip1.SetToolTip(Me.CmdTst9, "設定をテストします。")
        Me.CmdTst9.UseVisualStyleBackColor = True
        '
        'CmdTst1
        '
        Me.CmdTst1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst1.Location = New System.Drawing.Point(373, 55)
        Me.CmdTst1.Name = "CmdTst1"
        Me.CmdTst1.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst1.TabIndex = 95
        Me.CmdTst1.Text = "テスト(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdTst1, "設定をテストします。")
        Me.CmdTst1.UseVisualStyleBackColor = True
        '
        'CmdTst2
        '
        Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst2.Location = New System.Drawing.Point(373, 89)
        Me.CmdTst2.Name = "CmdTst2"
        Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst2.TabIndex = 96
        Me.CmdTst2.Text = "テスト(&B)"
        Me.ToolTip1.SetToolTip(Me.CmdTst2, "設定をテストします。")
        Me.CmdTst2.UseVisualStyleBackColor = True
        '
        'CmdTst3
        '
        Me.CmdTst3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst3.Location = New System.Drawing.Point(373, 125)
        Me.CmdTst3.Name = "CmdTst3"
        Me.CmdTst3.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst3.TabIndex = 97
        Me.CmdTst3.Text = "テスト(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdTst3, "設定をテストします。")
        Me.CmdTst3.UseVisualStyleBackColor = True
        '
        'LBN7
        '
        Me.LBN7.BackColor = System.Drawing.SystemColors.Control
        Me.LBN7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN7.Location = New System.Drawing.Point(581, 160)
        Me.LBN7.Name = "LBN7"
        Me.LBN7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN7.Size = New System.Drawing.Size(36, 19)
        Me.LBN7.TabIndex = 103
        Me.LBN7.Text = "**"
        Me.LBN7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN7, "左右に移動するリーチの配分率です。")
        '
        'TR7
        '
        Me.TR7.Location = New System.Drawing.Point(638, 160)
        Me.TR7.Maximum = 100
        Me.TR7.Name = "TR7"
        Me.TR7.Size = New System.Drawing.Size(183, 45)
        Me.TR7.TabIndex = 101
        Me.TR7.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR7, "リーチの時の文字の表示間隔を設定します。")
        Me.TR7.Value = 1
        '
        'LBN8
        '
        Me.LBN8.BackColor = System.Drawing.SystemColors.Control
        Me.LBN8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN8.Location = New System.Drawing.Point(580, 200)
        Me.LBN8.Name = "LBN8"
        Me.LBN8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN8.Size = New System.Drawing.Size(36, 19)
        Me.LBN8.TabIndex = 106
        Me.LBN8.Text = "**"
        Me.LBN8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN8, "左右に移動するリーチの配分率です。")
        '
        'TR8
        '
        Me.TR8.Location = New System.Drawing.Point(637, 200)
        Me.TR8.Maximum = 100
        Me.TR8.Name = "TR8"
        Me.TR8.Size = New System.Drawing.Size(183, 45)
        Me.TR8.TabIndex = 105
        Me.TR8.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR8, "リーチの時の文字の表示間隔を設定します。")
        Me.TR8.Value = 1
        '
        'CmdTst6
        '
        Me.CmdTst6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst6.Location = New System.Drawing.Point(373, 290)
        Me.CmdTst6.Name = "CmdTst6"
        Me.CmdTst6.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst6.TabIndex = 122
        Me.CmdTst6.Text = "テスト(&F)"
        Me.ToolTip1.SetToolTip(Me.CmdTst6, "設定をテストします。")
        Me.CmdTst6.UseVisualStyleBackColor = True
        '
        'CmdTst5
        '
        Me.CmdTst5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst5.Location = New System.Drawing.Point(373, 254)
        Me.CmdTst5.Name = "CmdTst5"
        Me.CmdTst5.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst5.TabIndex = 121
        Me.CmdTst5.Text = "テスト(&E)"
        Me.ToolTip1.SetToolTip(Me.CmdTst5, "設定をテストします。")
        Me.CmdTst5.UseVisualStyleBackColor = True
        '
        'CmdTst4
        '
        Me.CmdTst4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst4.Location = New System.Drawing.Point(373, 220)
        Me.CmdTst4.Name = "CmdTst4"
        Me.CmdTst4.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst4.TabIndex = 120
        Me.CmdTst4.Text = "テスト(&D)"
        Me.ToolTip1.SetToolTip(Me.CmdTst4, "設定をテストします。")
        Me.CmdTst4.UseVisualStyleBackColor = True
        '
        'TR12
        '
        Me.TR12.Location = New System.Drawing.Point(157, 291)
        Me.TR12.Maximum = 50
        Me.TR12.Name = "TR12"
        Me.TR12.Size = New System.Drawing.Size(183, 45)
        Me.TR12.TabIndex = 119
        Me.TR12.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR12, "リーチの時の文字の表示間隔を設定します。")
        Me.TR12.Value = 1
        '
        'LBN12
        '
        Me.LBN12.BackColor = System.Drawing.SystemColors.Control
        Me.LBN12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN12.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN12.Location = New System.Drawing.Point(101, 289)
        Me.LBN12.Name = "LBN12"
        Me.LBN12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN12.Size = New System.Drawing.Size(36, 19)
        Me.LBN12.TabIndex = 117
        Me.LBN12.Text = "**"
        Me.LBN12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN12, "リーチ時の画面の回転スピードです。")
        '
        'TR11
        '
        Me.TR11.Location = New System.Drawing.Point(157, 255)
        Me.TR11.Maximum = 50
        Me.TR11.Name = "TR11"
        Me.TR11.Size = New System.Drawing.Size(183, 45)
        Me.TR11.TabIndex = 113
        Me.TR11.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR11, "リーチの時の文字の表示間隔を設定します。")
        Me.TR11.Value = 1
        '
        'LBN11
        '
        Me.LBN11.BackColor = System.Drawing.SystemColors.Control
        Me.LBN11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN11.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN11.Location = New System.Drawing.Point(101, 254)
        Me.LBN11.Name = "LBN11"
        Me.LBN11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN11.Size = New System.Drawing.Size(36, 19)
        Me.LBN11.TabIndex = 111
        Me.LBN11.Text = "**"
        Me.LBN11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN11, "リーチ時の画面の回転スピードです。")
        '
        'TR10
        '
        Me.TR10.Location = New System.Drawing.Point(157, 216)
        Me.TR10.Maximum = 50
        Me.TR10.Name = "TR10"
        Me.TR10.Size = New System.Drawing.Size(183, 45)
        Me.TR10.TabIndex = 108
        Me.TR10.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.TR10, "抽選中の文字の表示間隔を設定します。")
        Me.TR10.Value = 1
        '
        'LBN10
        '
        Me.LBN10.BackColor = System.Drawing.SystemColors.Control
        Me.LBN10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBN10.Cursor = System.Windows.Forms.Cursors.Default
        Me.LBN10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBN10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBN10.Location = New System.Drawing.Point(101, 219)
        Me.LBN10.Name = "LBN10"
        Me.LBN10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LBN10.Size = New System.Drawing.Size(36, 19)
        Me.LBN10.TabIndex = 110
        Me.LBN10.Text = "**"
        Me.LBN10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LBN10, "動作時の画面の回転スピードです。")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(15, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(75, 15)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "リーチ高速"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(203, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 15)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "スピード0が最速です。"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(154, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 15)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "速"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(318, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 15)
        Me.Label5.TabIndex = 71
        Me.Label5.Text = "遅"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(495, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(75, 15)
        Me.Label6.TabIndex = 72
        Me.Label6.Text = "リーチ配分"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(494, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "逆方向回転"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(492, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(82, 15)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "順方向回転"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(495, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(67, 15)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "交互回転"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(15, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(75, 15)
        Me.Label8.TabIndex = 86
        Me.Label8.Text = "リーチ←→"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(137, 15)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "画像動作速度(↑↓)"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(95, 427)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(47, 12)
        Me.LB3.TabIndex = 91
        Me.LB3.Text = "**/**秒"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 377)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 15)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "フラッシュ時"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(635, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(22, 15)
        Me.Label14.TabIndex = 93
        Me.Label14.Text = "小"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(799, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(22, 15)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "大"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 424)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(67, 15)
        Me.Label16.TabIndex = 98
        Me.Label16.Text = "表示間隔"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(495, 254)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "回転方向"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP9)
        Me.GroupBox1.Controls.Add(Me.OP8)
        Me.GroupBox1.Controls.Add(Me.OP7)
        Me.GroupBox1.Controls.Add(Me.OP6)
        Me.GroupBox1.Controls.Add(Me.OP5)
        Me.GroupBox1.Controls.Add(Me.OP4)
        Me.GroupBox1.Controls.Add(Me.OP3)
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(498, 277)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(386, 81)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        '
        'OP9
        '
        Me.OP9.AutoSize = True
        Me.OP9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP9.Location = New System.Drawing.Point(249, 48)
        Me.OP9.Name = "OP9"
        Me.OP9.Size = New System.Drawing.Size(55, 19)
        Me.OP9.TabIndex = 8
        Me.OP9.TabStop = True
        Me.OP9.Text = "手動"
        Me.OP9.UseVisualStyleBackColor = True
        '
        'OP8
        '
        Me.OP8.AutoSize = True
        Me.OP8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP8.Location = New System.Drawing.Point(136, 48)
        Me.OP8.Name = "OP8"
        Me.OP8.Size = New System.Drawing.Size(69, 19)
        Me.OP8.TabIndex = 7
        Me.OP8.TabStop = True
        Me.OP8.Text = "ランダム"
        Me.OP8.UseVisualStyleBackColor = True
        '
        'OP7
        '
        Me.OP7.AutoSize = True
        Me.OP7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP7.Location = New System.Drawing.Point(18, 48)
        Me.OP7.Name = "OP7"
        Me.OP7.Size = New System.Drawing.Size(85, 19)
        Me.OP7.TabIndex = 6
        Me.OP7.TabStop = True
        Me.OP7.Text = "↑↓←→"
        Me.OP7.UseVisualStyleBackColor = True
        '
        'OP6
        '
        Me.OP6.AutoSize = True
        Me.OP6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP6.Location = New System.Drawing.Point(313, 19)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(55, 19)
        Me.OP6.TabIndex = 5
        Me.OP6.TabStop = True
        Me.OP6.Text = "←→"
        Me.OP6.UseVisualStyleBackColor = True
        '
        'OP5
        '
        Me.OP5.AutoSize = True
        Me.OP5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP5.Location = New System.Drawing.Point(249, 19)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(55, 19)
        Me.OP5.TabIndex = 4
        Me.OP5.TabStop = True
        Me.OP5.Text = "↑↓"
        Me.OP5.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(190, 19)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(40, 19)
        Me.OP4.TabIndex = 3
        Me.OP4.TabStop = True
        Me.OP4.Text = "→"
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(136, 19)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(40, 19)
        Me.OP3.TabIndex = 2
        Me.OP3.TabStop = True
        Me.OP3.Text = "←"
        Me.OP3.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(78, 18)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(40, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "↑"
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(18, 19)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(40, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "↓"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(498, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(60, 15)
        Me.Label19.TabIndex = 104
        Me.Label19.Text = "左右2面"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(498, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(60, 15)
        Me.Label17.TabIndex = 107
        Me.Label17.Text = "左右3面"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(15, 290)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(75, 15)
        Me.Label18.TabIndex = 118
        Me.Label18.Text = "リーチ↑↓"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(318, 194)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 15)
        Me.Label21.TabIndex = 116
        Me.Label21.Text = "遅"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(154, 194)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 15)
        Me.Label22.TabIndex = 115
        Me.Label22.Text = "速"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(15, 255)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(75, 15)
        Me.Label23.TabIndex = 112
        Me.Label23.Text = "リーチ高速"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(12, 220)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(67, 15)
        Me.Label26.TabIndex = 109
        Me.Label26.Text = "通常回転"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 169)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(137, 15)
        Me.Label27.TabIndex = 123
        Me.Label27.Text = "画像動作速度(←→)"
        '
        'kze504_frs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(903, 472)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.CmdTst6)
        Me.Controls.Add(Me.CmdTst5)
        Me.Controls.Add(Me.CmdTst4)
        Me.Controls.Add(Me.TR12)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LBN12)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TR11)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.LBN11)
        Me.Controls.Add(Me.TR10)
        Me.Controls.Add(Me.LBN10)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LBN8)
        Me.Controls.Add(Me.TR8)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LBN7)
        Me.Controls.Add(Me.TR7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CmdTst3)
        Me.Controls.Add(Me.CmdTst2)
        Me.Controls.Add(Me.CmdTst1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CmdTst9)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TR9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TR3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.LBN3)
        Me.Controls.Add(Me.TR6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LBN6)
        Me.Controls.Add(Me.TR5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LBN5)
        Me.Controls.Add(Me.TR4)
        Me.Controls.Add(Me.LBN4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CmdSet)
        Me.Controls.Add(Me.CmdInit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TR2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.TR1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.Label10)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kze504_frs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選5 - 動作"
        CType(Me.TR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TR10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TR1 As System.Windows.Forms.TrackBar
    Public WithEvents LBN1 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents LBN2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TR2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmdInit As System.Windows.Forms.Button
    Public WithEvents CmdSet As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TR5 As System.Windows.Forms.TrackBar
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents LBN5 As System.Windows.Forms.Label
    Friend WithEvents TR4 As System.Windows.Forms.TrackBar
    Public WithEvents LBN4 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TR6 As System.Windows.Forms.TrackBar
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents LBN6 As System.Windows.Forms.Label
    Friend WithEvents TR3 As System.Windows.Forms.TrackBar
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents LBN3 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TR9 As System.Windows.Forms.TrackBar
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CmdTst9 As System.Windows.Forms.Button
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CmdTst1 As System.Windows.Forms.Button
    Friend WithEvents CmdTst2 As System.Windows.Forms.Button
    Friend WithEvents CmdTst3 As System.Windows.Forms.Button
    Public WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP9 As System.Windows.Forms.RadioButton
    Friend WithEvents OP8 As System.Windows.Forms.RadioButton
    Friend WithEvents OP7 As System.Windows.Forms.RadioButton
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents LBN7 As System.Windows.Forms.Label
    Friend WithEvents TR7 As System.Windows.Forms.TrackBar
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents LBN8 As System.Windows.Forms.Label
    Friend WithEvents TR8 As System.Windows.Forms.TrackBar
    Friend WithEvents CmdTst6 As System.Windows.Forms.Button
    Friend WithEvents CmdTst5 As System.Windows.Forms.Button
    Friend WithEvents CmdTst4 As System.Windows.Forms.Button
    Friend WithEvents TR12 As System.Windows.Forms.TrackBar
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents LBN12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TR11 As System.Windows.Forms.TrackBar
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents LBN11 As System.Windows.Forms.Label
    Friend WithEvents TR10 As System.Windows.Forms.TrackBar
    Public WithEvents LBN10 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
End Class
