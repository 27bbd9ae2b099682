<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kmenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(kmenu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MN100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN101 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN103 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN104 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN105 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LN106 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN106 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LN107 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN107 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LN108 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN108 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN200 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN201 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN202 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LN203 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN203 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN204 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN300 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN301 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN302 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN400 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN401 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN402 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN500 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN501 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN502 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN503 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN600 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN601 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN602 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN603 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN700 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN701 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN702 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN703 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN900 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN901 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN902 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN905 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN906 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN907 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LN903 = New System.Windows.Forms.ToolStripSeparator()
        Me.MN903 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN800 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN801 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN802 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LBX = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN100, Me.MN200, Me.MN300, Me.MN400, Me.MN500, Me.MN600, Me.MN700, Me.MN900, Me.MN800})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(707, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MN100
        '
        Me.MN100.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN101, Me.MN102, Me.MN103, Me.MN104, Me.MN105, Me.LN106, Me.MN106, Me.LN107, Me.MN107, Me.LN108, Me.MN108})
        Me.MN100.Name = "MN100"
        Me.MN100.Size = New System.Drawing.Size(62, 20)
        Me.MN100.Text = "ゲーム(&A)"
        '
        'MN101
        '
        Me.MN101.Image = CType(resources.GetObject("MN101.Image"), System.Drawing.Image)
        Me.MN101.Name = "MN101"
        Me.MN101.Size = New System.Drawing.Size(141, 22)
        Me.MN101.Text = "抽選１(&A)"
        '
        'MN102
        '
        Me.MN102.Image = CType(resources.GetObject("MN102.Image"), System.Drawing.Image)
        Me.MN102.Name = "MN102"
        Me.MN102.Size = New System.Drawing.Size(141, 22)
        Me.MN102.Text = "抽選２(&B)"
        '
        'MN103
        '
        Me.MN103.Image = CType(resources.GetObject("MN103.Image"), System.Drawing.Image)
        Me.MN103.Name = "MN103"
        Me.MN103.Size = New System.Drawing.Size(141, 22)
        Me.MN103.Text = "抽選３(&C)"
        '
        'MN104
        '
        Me.MN104.Image = CType(resources.GetObject("MN104.Image"), System.Drawing.Image)
        Me.MN104.Name = "MN104"
        Me.MN104.Size = New System.Drawing.Size(141, 22)
        Me.MN104.Text = "抽選４(&D)"
        '
        'MN105
        '
        Me.MN105.Image = CType(resources.GetObject("MN105.Image"), System.Drawing.Image)
        Me.MN105.Name = "MN105"
        Me.MN105.Size = New System.Drawing.Size(141, 22)
        Me.MN105.Text = "抽選５(&E)"
        '
        'LN106
        '
        Me.LN106.Name = "LN106"
        Me.LN106.Size = New System.Drawing.Size(138, 6)
        '
        'MN106
        '
        Me.MN106.Name = "MN106"
        Me.MN106.Size = New System.Drawing.Size(141, 22)
        Me.MN106.Text = "当選状況(&F)"
        '
        'LN107
        '
        Me.LN107.Name = "LN107"
        Me.LN107.Size = New System.Drawing.Size(138, 6)
        '
        'MN107
        '
        Me.MN107.Image = CType(resources.GetObject("MN107.Image"), System.Drawing.Image)
        Me.MN107.Name = "MN107"
        Me.MN107.Size = New System.Drawing.Size(141, 22)
        Me.MN107.Text = "新規ゲーム(&G)"
        '
        'LN108
        '
        Me.LN108.Name = "LN108"
        Me.LN108.Size = New System.Drawing.Size(138, 6)
        '
        'MN108
        '
        Me.MN108.Image = CType(resources.GetObject("MN108.Image"), System.Drawing.Image)
        Me.MN108.Name = "MN108"
        Me.MN108.Size = New System.Drawing.Size(141, 22)
        Me.MN108.Text = "終了(&X)"
        '
        'MN200
        '
        Me.MN200.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN201, Me.MN202, Me.LN203, Me.MN203, Me.MN204})
        Me.MN200.Name = "MN200"
        Me.MN200.Size = New System.Drawing.Size(82, 20)
        Me.MN200.Text = "共通設定(&B)"
        '
        'MN201
        '
        Me.MN201.Name = "MN201"
        Me.MN201.Size = New System.Drawing.Size(143, 22)
        Me.MN201.Text = "種類/表現(&A)"
        '
        'MN202
        '
        Me.MN202.Name = "MN202"
        Me.MN202.Size = New System.Drawing.Size(143, 22)
        Me.MN202.Text = "本数/確率(&B)"
        '
        'LN203
        '
        Me.LN203.Name = "LN203"
        Me.LN203.Size = New System.Drawing.Size(140, 6)
        '
        'MN203
        '
        Me.MN203.Image = CType(resources.GetObject("MN203.Image"), System.Drawing.Image)
        Me.MN203.Name = "MN203"
        Me.MN203.Size = New System.Drawing.Size(143, 22)
        Me.MN203.Text = "動作(&C)"
        '
        'MN204
        '
        Me.MN204.Image = CType(resources.GetObject("MN204.Image"), System.Drawing.Image)
        Me.MN204.Name = "MN204"
        Me.MN204.Size = New System.Drawing.Size(143, 22)
        Me.MN204.Text = "サウンド(&D)"
        '
        'MN300
        '
        Me.MN300.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN301, Me.MN302})
        Me.MN300.Name = "MN300"
        Me.MN300.Size = New System.Drawing.Size(70, 20)
        Me.MN300.Text = "抽選１(&C)"
        '
        'MN301
        '
        Me.MN301.Image = CType(resources.GetObject("MN301.Image"), System.Drawing.Image)
        Me.MN301.Name = "MN301"
        Me.MN301.Size = New System.Drawing.Size(114, 22)
        Me.MN301.Text = "画面(&A)"
        '
        'MN302
        '
        Me.MN302.Image = CType(resources.GetObject("MN302.Image"), System.Drawing.Image)
        Me.MN302.Name = "MN302"
        Me.MN302.Size = New System.Drawing.Size(114, 22)
        Me.MN302.Text = "動作(&B)"
        '
        'MN400
        '
        Me.MN400.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN401, Me.MN402})
        Me.MN400.Name = "MN400"
        Me.MN400.Size = New System.Drawing.Size(71, 20)
        Me.MN400.Text = "抽選２(&D)"
        '
        'MN401
        '
        Me.MN401.Image = CType(resources.GetObject("MN401.Image"), System.Drawing.Image)
        Me.MN401.Name = "MN401"
        Me.MN401.Size = New System.Drawing.Size(114, 22)
        Me.MN401.Text = "画面(&A)"
        '
        'MN402
        '
        Me.MN402.Image = CType(resources.GetObject("MN402.Image"), System.Drawing.Image)
        Me.MN402.Name = "MN402"
        Me.MN402.Size = New System.Drawing.Size(114, 22)
        Me.MN402.Text = "動作(&B)"
        '
        'MN500
        '
        Me.MN500.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN501, Me.MN502, Me.MN503})
        Me.MN500.Name = "MN500"
        Me.MN500.Size = New System.Drawing.Size(69, 20)
        Me.MN500.Text = "抽選３(&E)"
        '
        'MN501
        '
        Me.MN501.Image = CType(resources.GetObject("MN501.Image"), System.Drawing.Image)
        Me.MN501.Name = "MN501"
        Me.MN501.Size = New System.Drawing.Size(114, 22)
        Me.MN501.Text = "画面(&A)"
        '
        'MN502
        '
        Me.MN502.Image = CType(resources.GetObject("MN502.Image"), System.Drawing.Image)
        Me.MN502.Name = "MN502"
        Me.MN502.Size = New System.Drawing.Size(114, 22)
        Me.MN502.Text = "画像(&B)"
        '
        'MN503
        '
        Me.MN503.Image = CType(resources.GetObject("MN503.Image"), System.Drawing.Image)
        Me.MN503.Name = "MN503"
        Me.MN503.Size = New System.Drawing.Size(114, 22)
        Me.MN503.Text = "動作(&C)"
        '
        'MN600
        '
        Me.MN600.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN601, Me.MN602, Me.MN603})
        Me.MN600.Name = "MN600"
        Me.MN600.Size = New System.Drawing.Size(69, 20)
        Me.MN600.Text = "抽選４(&F)"
        '
        'MN601
        '
        Me.MN601.Image = CType(resources.GetObject("MN601.Image"), System.Drawing.Image)
        Me.MN601.Name = "MN601"
        Me.MN601.Size = New System.Drawing.Size(114, 22)
        Me.MN601.Text = "画面(&A)"
        '
        'MN602
        '
        Me.MN602.Image = CType(resources.GetObject("MN602.Image"), System.Drawing.Image)
        Me.MN602.Name = "MN602"
        Me.MN602.Size = New System.Drawing.Size(114, 22)
        Me.MN602.Text = "画像(&B)"
        '
        'MN603
        '
        Me.MN603.Image = CType(resources.GetObject("MN603.Image"), System.Drawing.Image)
        Me.MN603.Name = "MN603"
        Me.MN603.Size = New System.Drawing.Size(114, 22)
        Me.MN603.Text = "動作(&C)"
        '
        'MN700
        '
        Me.MN700.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN701, Me.MN702, Me.MN703})
        Me.MN700.Name = "MN700"
        Me.MN700.Size = New System.Drawing.Size(71, 20)
        Me.MN700.Text = "抽選５(&G)"
        '
        'MN701
        '
        Me.MN701.Image = CType(resources.GetObject("MN701.Image"), System.Drawing.Image)
        Me.MN701.Name = "MN701"
        Me.MN701.Size = New System.Drawing.Size(114, 22)
        Me.MN701.Text = "画面(&A)"
        '
        'MN702
        '
        Me.MN702.Image = CType(resources.GetObject("MN702.Image"), System.Drawing.Image)
        Me.MN702.Name = "MN702"
        Me.MN702.Size = New System.Drawing.Size(114, 22)
        Me.MN702.Text = "画像(&B)"
        '
        'MN703
        '
        Me.MN703.Image = CType(resources.GetObject("MN703.Image"), System.Drawing.Image)
        Me.MN703.Name = "MN703"
        Me.MN703.Size = New System.Drawing.Size(114, 22)
        Me.MN703.Text = "動作(&C)"
        '
        'MN900
        '
        Me.MN900.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN901, Me.MN902, Me.MN905, Me.MN906, Me.MN907, Me.LN903, Me.MN903})
        Me.MN900.Name = "MN900"
        Me.MN900.Size = New System.Drawing.Size(63, 20)
        Me.MN900.Text = "ツール(H)"
        '
        'MN901
        '
        Me.MN901.Name = "MN901"
        Me.MN901.Size = New System.Drawing.Size(161, 22)
        Me.MN901.Text = "抽選ログ(&A)"
        '
        'MN902
        '
        Me.MN902.Name = "MN902"
        Me.MN902.Size = New System.Drawing.Size(161, 22)
        Me.MN902.Text = "シュミレ－ション(&B)"
        '
        'MN905
        '
        Me.MN905.Name = "MN905"
        Me.MN905.Size = New System.Drawing.Size(161, 22)
        Me.MN905.Text = "モード(&C)"
        '
        'MN906
        '
        Me.MN906.Name = "MN906"
        Me.MN906.Size = New System.Drawing.Size(161, 22)
        Me.MN906.Text = "背景(&D)"
        '
        'MN907
        '
        Me.MN907.Name = "MN907"
        Me.MN907.Size = New System.Drawing.Size(161, 22)
        Me.MN907.Text = "カスタマイズ(&E)"
        '
        'LN903
        '
        Me.LN903.Name = "LN903"
        Me.LN903.Size = New System.Drawing.Size(158, 6)
        '
        'MN903
        '
        Me.MN903.Name = "MN903"
        Me.MN903.Size = New System.Drawing.Size(161, 22)
        Me.MN903.Text = "初期化(&F)"
        '
        'MN800
        '
        Me.MN800.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN801, Me.MN802})
        Me.MN800.Name = "MN800"
        Me.MN800.Size = New System.Drawing.Size(65, 20)
        Me.MN800.Text = "ヘルプ(&H)"
        '
        'MN801
        '
        Me.MN801.Image = CType(resources.GetObject("MN801.Image"), System.Drawing.Image)
        Me.MN801.Name = "MN801"
        Me.MN801.Size = New System.Drawing.Size(134, 22)
        Me.MN801.Text = "ヘルプ(&H)"
        '
        'MN802
        '
        Me.MN802.Name = "MN802"
        Me.MN802.Size = New System.Drawing.Size(134, 22)
        Me.MN802.Text = "バージョン(&A)"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.BackColor = System.Drawing.Color.Transparent
        Me.LB5.Font = New System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(26, 46)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(300, 19)
        Me.LB5.TabIndex = 1
        Me.LB5.Text = "バラエティ くじ引きソフトウェア"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BackColor = System.Drawing.Color.Transparent
        Me.LB3.Font = New System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Red
        Me.LB3.Location = New System.Drawing.Point(12, 121)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(412, 75)
        Me.LB3.TabIndex = 3
        Me.LB3.Text = "くじらだ５"
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.BackColor = System.Drawing.Color.Transparent
        Me.LB8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(26, 262)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(280, 15)
        Me.LB8.TabIndex = 4
        Me.LB8.Text = "Copyright(C) Valrenex.Ltd 1997-2022"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.BackColor = System.Drawing.Color.Transparent
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(355, 46)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(69, 19)
        Me.LB6.TabIndex = 5
        Me.LB6.Text = "試用版"
        Me.LB6.Visible = False
        '
        'LBX
        '
        Me.LBX.AutoSize = True
        Me.LBX.Location = New System.Drawing.Point(27, 183)
        Me.LBX.Name = "LBX"
        Me.LBX.Size = New System.Drawing.Size(0, 12)
        Me.LBX.TabIndex = 6
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.BackColor = System.Drawing.Color.Transparent
        Me.LB7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(26, 72)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(210, 13)
        Me.LB7.TabIndex = 19
        Me.LB7.Text = "KUZIRADA5 Ver1.10 Windows 11/10"
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Transparent
        Me.PIC1.Location = New System.Drawing.Point(439, 213)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(47, 40)
        Me.PIC1.TabIndex = 20
        Me.PIC1.TabStop = False
        '
        'kmenu
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(707, 295)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LBX)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "kmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "くじらだ5"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MN100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN400 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN401 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN300 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN107 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LN108 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN108 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN500 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN800 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN801 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN802 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN402 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN301 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LN106 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents LBX As System.Windows.Forms.Label
    Friend WithEvents MN106 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LN107 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN501 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents MN101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN103 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN104 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN105 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN202 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN201 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LN203 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN204 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN600 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN700 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN302 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN502 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN503 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN601 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN602 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN603 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN701 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN702 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN703 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN900 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN901 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN902 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN903 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN905 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN906 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN907 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LN903 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PIC1 As PictureBox
End Class
