<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kz_m3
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

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TMR_SLT1 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_SLT2 = New System.Windows.Forms.Timer(Me.components)
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        Me.lb15 = New System.Windows.Forms.Label()
        Me.lb14 = New System.Windows.Forms.Label()
        Me.lb13 = New System.Windows.Forms.Label()
        Me.lb12 = New System.Windows.Forms.Label()
        Me.lb11 = New System.Windows.Forms.Label()
        Me.lb10 = New System.Windows.Forms.Label()
        Me.lb9 = New System.Windows.Forms.Label()
        Me.lb8 = New System.Windows.Forms.Label()
        Me.lb7 = New System.Windows.Forms.Label()
        Me.lb6 = New System.Windows.Forms.Label()
        Me.lb5 = New System.Windows.Forms.Label()
        Me.lb4 = New System.Windows.Forms.Label()
        Me.lb3 = New System.Windows.Forms.Label()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.lb0 = New System.Windows.Forms.Label()
        Me.PIC15 = New System.Windows.Forms.PictureBox()
        Me.PIC14 = New System.Windows.Forms.PictureBox()
        Me.PIC13 = New System.Windows.Forms.PictureBox()
        Me.PIC12 = New System.Windows.Forms.PictureBox()
        Me.PIC0 = New System.Windows.Forms.PictureBox()
        Me.PIC11 = New System.Windows.Forms.PictureBox()
        Me.PIC10 = New System.Windows.Forms.PictureBox()
        Me.PIC9 = New System.Windows.Forms.PictureBox()
        Me.PIC8 = New System.Windows.Forms.PictureBox()
        Me.PIC7 = New System.Windows.Forms.PictureBox()
        Me.PIC6 = New System.Windows.Forms.PictureBox()
        Me.PIC5 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.DISP_TM = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TMR_SLT1
        '
        '
        'TMR_SLT2
        '
        '
        'TMR_BK3
        '
        '
        'lb15
        '
        Me.lb15.AutoSize = True
        Me.lb15.BackColor = System.Drawing.Color.Gray
        Me.lb15.Location = New System.Drawing.Point(627, 270)
        Me.lb15.Name = "lb15"
        Me.lb15.Size = New System.Drawing.Size(19, 12)
        Me.lb15.TabIndex = 85
        Me.lb15.Text = "LB"
        '
        'lb14
        '
        Me.lb14.AutoSize = True
        Me.lb14.BackColor = System.Drawing.Color.Gray
        Me.lb14.Location = New System.Drawing.Point(568, 270)
        Me.lb14.Name = "lb14"
        Me.lb14.Size = New System.Drawing.Size(19, 12)
        Me.lb14.TabIndex = 84
        Me.lb14.Text = "LB"
        '
        'lb13
        '
        Me.lb13.AutoSize = True
        Me.lb13.BackColor = System.Drawing.Color.Gray
        Me.lb13.Location = New System.Drawing.Point(510, 270)
        Me.lb13.Name = "lb13"
        Me.lb13.Size = New System.Drawing.Size(19, 12)
        Me.lb13.TabIndex = 83
        Me.lb13.Text = "LB"
        '
        'lb12
        '
        Me.lb12.AutoSize = True
        Me.lb12.BackColor = System.Drawing.Color.Gray
        Me.lb12.Location = New System.Drawing.Point(440, 270)
        Me.lb12.Name = "lb12"
        Me.lb12.Size = New System.Drawing.Size(19, 12)
        Me.lb12.TabIndex = 82
        Me.lb12.Text = "LB"
        '
        'lb11
        '
        Me.lb11.AutoSize = True
        Me.lb11.BackColor = System.Drawing.Color.Gray
        Me.lb11.Location = New System.Drawing.Point(381, 270)
        Me.lb11.Name = "lb11"
        Me.lb11.Size = New System.Drawing.Size(19, 12)
        Me.lb11.TabIndex = 81
        Me.lb11.Text = "LB"
        '
        'lb10
        '
        Me.lb10.AutoSize = True
        Me.lb10.BackColor = System.Drawing.Color.Gray
        Me.lb10.Location = New System.Drawing.Point(323, 270)
        Me.lb10.Name = "lb10"
        Me.lb10.Size = New System.Drawing.Size(19, 12)
        Me.lb10.TabIndex = 80
        Me.lb10.Text = "LB"
        '
        'lb9
        '
        Me.lb9.AutoSize = True
        Me.lb9.BackColor = System.Drawing.Color.Gray
        Me.lb9.Location = New System.Drawing.Point(274, 270)
        Me.lb9.Name = "lb9"
        Me.lb9.Size = New System.Drawing.Size(19, 12)
        Me.lb9.TabIndex = 79
        Me.lb9.Text = "LB"
        '
        'lb8
        '
        Me.lb8.AutoSize = True
        Me.lb8.BackColor = System.Drawing.Color.Gray
        Me.lb8.Location = New System.Drawing.Point(215, 270)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(19, 12)
        Me.lb8.TabIndex = 78
        Me.lb8.Text = "LB"
        '
        'lb7
        '
        Me.lb7.AutoSize = True
        Me.lb7.BackColor = System.Drawing.Color.Gray
        Me.lb7.Location = New System.Drawing.Point(157, 270)
        Me.lb7.Name = "lb7"
        Me.lb7.Size = New System.Drawing.Size(19, 12)
        Me.lb7.TabIndex = 77
        Me.lb7.Text = "LB"
        '
        'lb6
        '
        Me.lb6.AutoSize = True
        Me.lb6.BackColor = System.Drawing.Color.Gray
        Me.lb6.Location = New System.Drawing.Point(87, 270)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(19, 12)
        Me.lb6.TabIndex = 76
        Me.lb6.Text = "LB"
        '
        'lb5
        '
        Me.lb5.AutoSize = True
        Me.lb5.BackColor = System.Drawing.Color.Gray
        Me.lb5.Location = New System.Drawing.Point(394, 240)
        Me.lb5.Name = "lb5"
        Me.lb5.Size = New System.Drawing.Size(19, 12)
        Me.lb5.TabIndex = 75
        Me.lb5.Text = "LB"
        '
        'lb4
        '
        Me.lb4.AutoSize = True
        Me.lb4.BackColor = System.Drawing.Color.Gray
        Me.lb4.Location = New System.Drawing.Point(335, 240)
        Me.lb4.Name = "lb4"
        Me.lb4.Size = New System.Drawing.Size(19, 12)
        Me.lb4.TabIndex = 74
        Me.lb4.Text = "LB"
        '
        'lb3
        '
        Me.lb3.AutoSize = True
        Me.lb3.BackColor = System.Drawing.Color.Gray
        Me.lb3.Location = New System.Drawing.Point(277, 240)
        Me.lb3.Name = "lb3"
        Me.lb3.Size = New System.Drawing.Size(19, 12)
        Me.lb3.TabIndex = 73
        Me.lb3.Text = "LB"
        '
        'lb2
        '
        Me.lb2.AutoSize = True
        Me.lb2.BackColor = System.Drawing.Color.Gray
        Me.lb2.Location = New System.Drawing.Point(207, 240)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(19, 12)
        Me.lb2.TabIndex = 72
        Me.lb2.Text = "LB"
        '
        'lb1
        '
        Me.lb1.AutoSize = True
        Me.lb1.BackColor = System.Drawing.Color.Gray
        Me.lb1.Location = New System.Drawing.Point(148, 240)
        Me.lb1.Name = "lb1"
        Me.lb1.Size = New System.Drawing.Size(19, 12)
        Me.lb1.TabIndex = 71
        Me.lb1.Text = "LB"
        '
        'lb0
        '
        Me.lb0.AutoSize = True
        Me.lb0.BackColor = System.Drawing.Color.Gray
        Me.lb0.Location = New System.Drawing.Point(87, 240)
        Me.lb0.Name = "lb0"
        Me.lb0.Size = New System.Drawing.Size(19, 12)
        Me.lb0.TabIndex = 70
        Me.lb0.Text = "LB"
        '
        'PIC15
        '
        Me.PIC15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC15.Location = New System.Drawing.Point(612, 179)
        Me.PIC15.Name = "PIC15"
        Me.PIC15.Size = New System.Drawing.Size(52, 44)
        Me.PIC15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC15.TabIndex = 69
        Me.PIC15.TabStop = False
        '
        'PIC14
        '
        Me.PIC14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC14.Location = New System.Drawing.Point(554, 179)
        Me.PIC14.Name = "PIC14"
        Me.PIC14.Size = New System.Drawing.Size(52, 44)
        Me.PIC14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC14.TabIndex = 68
        Me.PIC14.TabStop = False
        '
        'PIC13
        '
        Me.PIC13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC13.Location = New System.Drawing.Point(496, 179)
        Me.PIC13.Name = "PIC13"
        Me.PIC13.Size = New System.Drawing.Size(52, 44)
        Me.PIC13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC13.TabIndex = 67
        Me.PIC13.TabStop = False
        '
        'PIC12
        '
        Me.PIC12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC12.Location = New System.Drawing.Point(438, 179)
        Me.PIC12.Name = "PIC12"
        Me.PIC12.Size = New System.Drawing.Size(52, 44)
        Me.PIC12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC12.TabIndex = 66
        Me.PIC12.TabStop = False
        '
        'PIC0
        '
        Me.PIC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC0.Location = New System.Drawing.Point(89, 129)
        Me.PIC0.Name = "PIC0"
        Me.PIC0.Size = New System.Drawing.Size(52, 44)
        Me.PIC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC0.TabIndex = 65
        Me.PIC0.TabStop = False
        '
        'PIC11
        '
        Me.PIC11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC11.Location = New System.Drawing.Point(379, 179)
        Me.PIC11.Name = "PIC11"
        Me.PIC11.Size = New System.Drawing.Size(52, 44)
        Me.PIC11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC11.TabIndex = 64
        Me.PIC11.TabStop = False
        '
        'PIC10
        '
        Me.PIC10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC10.Location = New System.Drawing.Point(321, 179)
        Me.PIC10.Name = "PIC10"
        Me.PIC10.Size = New System.Drawing.Size(52, 44)
        Me.PIC10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC10.TabIndex = 63
        Me.PIC10.TabStop = False
        '
        'PIC9
        '
        Me.PIC9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC9.Location = New System.Drawing.Point(263, 179)
        Me.PIC9.Name = "PIC9"
        Me.PIC9.Size = New System.Drawing.Size(52, 44)
        Me.PIC9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC9.TabIndex = 62
        Me.PIC9.TabStop = False
        '
        'PIC8
        '
        Me.PIC8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC8.Location = New System.Drawing.Point(205, 179)
        Me.PIC8.Name = "PIC8"
        Me.PIC8.Size = New System.Drawing.Size(52, 44)
        Me.PIC8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC8.TabIndex = 61
        Me.PIC8.TabStop = False
        '
        'PIC7
        '
        Me.PIC7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC7.Location = New System.Drawing.Point(147, 179)
        Me.PIC7.Name = "PIC7"
        Me.PIC7.Size = New System.Drawing.Size(52, 44)
        Me.PIC7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC7.TabIndex = 60
        Me.PIC7.TabStop = False
        '
        'PIC6
        '
        Me.PIC6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC6.Location = New System.Drawing.Point(89, 179)
        Me.PIC6.Name = "PIC6"
        Me.PIC6.Size = New System.Drawing.Size(52, 44)
        Me.PIC6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC6.TabIndex = 59
        Me.PIC6.TabStop = False
        '
        'PIC5
        '
        Me.PIC5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC5.Location = New System.Drawing.Point(379, 129)
        Me.PIC5.Name = "PIC5"
        Me.PIC5.Size = New System.Drawing.Size(52, 44)
        Me.PIC5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC5.TabIndex = 58
        Me.PIC5.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC4.Location = New System.Drawing.Point(321, 129)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(52, 44)
        Me.PIC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC4.TabIndex = 57
        Me.PIC4.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC3.Location = New System.Drawing.Point(263, 129)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(52, 44)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 56
        Me.PIC3.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC2.Location = New System.Drawing.Point(205, 129)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(52, 44)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 55
        Me.PIC2.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(147, 129)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(52, 44)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 54
        Me.PIC1.TabStop = False
        '
        'DISP_TM
        '
        Me.DISP_TM.Interval = 1000
        '
        'kz_m3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 411)
        Me.Controls.Add(Me.lb15)
        Me.Controls.Add(Me.lb14)
        Me.Controls.Add(Me.lb13)
        Me.Controls.Add(Me.lb12)
        Me.Controls.Add(Me.lb11)
        Me.Controls.Add(Me.lb10)
        Me.Controls.Add(Me.lb9)
        Me.Controls.Add(Me.lb8)
        Me.Controls.Add(Me.lb7)
        Me.Controls.Add(Me.lb6)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me.PIC15)
        Me.Controls.Add(Me.PIC14)
        Me.Controls.Add(Me.PIC13)
        Me.Controls.Add(Me.PIC12)
        Me.Controls.Add(Me.PIC0)
        Me.Controls.Add(Me.PIC11)
        Me.Controls.Add(Me.PIC10)
        Me.Controls.Add(Me.PIC9)
        Me.Controls.Add(Me.PIC8)
        Me.Controls.Add(Me.PIC7)
        Me.Controls.Add(Me.PIC6)
        Me.Controls.Add(Me.PIC5)
        Me.Controls.Add(Me.PIC4)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "kz_m3"
        Me.Text = "Form1"
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TMR_SLT1 As System.Windows.Forms.Timer
    Friend WithEvents TMR_SLT2 As System.Windows.Forms.Timer
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
    Friend WithEvents lb15 As System.Windows.Forms.Label
    Friend WithEvents lb14 As System.Windows.Forms.Label
    Friend WithEvents lb13 As System.Windows.Forms.Label
    Friend WithEvents lb12 As System.Windows.Forms.Label
    Friend WithEvents lb11 As System.Windows.Forms.Label
    Friend WithEvents lb10 As System.Windows.Forms.Label
    Friend WithEvents lb9 As System.Windows.Forms.Label
    Friend WithEvents lb8 As System.Windows.Forms.Label
    Friend WithEvents lb7 As System.Windows.Forms.Label
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents lb0 As System.Windows.Forms.Label
    Friend WithEvents PIC15 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC14 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC13 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC12 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC0 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC11 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC10 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC8 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC7 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC6 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC4 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents DISP_TM As System.Windows.Forms.Timer
End Class
