<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd3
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PIC7 = New System.Windows.Forms.PictureBox()
        Me.PIC6 = New System.Windows.Forms.PictureBox()
        Me.PIC5 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC0 = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB33 = New System.Windows.Forms.Label()
        Me.LB23 = New System.Windows.Forms.Label()
        Me.LNM2 = New System.Windows.Forms.Label()
        Me.LBX17 = New System.Windows.Forms.Label()
        Me.LNM1 = New System.Windows.Forms.Label()
        Me.LBX16 = New System.Windows.Forms.Label()
        Me.LB34 = New System.Windows.Forms.Label()
        Me.LB22 = New System.Windows.Forms.Label()
        Me.LB21 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB35 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.DOT_KEI = New System.Windows.Forms.PictureBox()
        Me.PICBOX = New System.Windows.Forms.PictureBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ENDTM = New System.Windows.Forms.Timer(Me.components)
        Me.CmdClr = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DOT_KEI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICBOX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(63, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "№1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(188, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "№2"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(942, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 12)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "№8"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(821, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "№7"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(689, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "№6"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(567, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "№5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(445, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "№4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(317, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "№3"
        '
        'PIC7
        '
        Me.PIC7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC7.Location = New System.Drawing.Point(900, 69)
        Me.PIC7.Name = "PIC7"
        Me.PIC7.Size = New System.Drawing.Size(120, 120)
        Me.PIC7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC7.TabIndex = 49
        Me.PIC7.TabStop = False
        '
        'PIC6
        '
        Me.PIC6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC6.Location = New System.Drawing.Point(774, 69)
        Me.PIC6.Name = "PIC6"
        Me.PIC6.Size = New System.Drawing.Size(120, 120)
        Me.PIC6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC6.TabIndex = 48
        Me.PIC6.TabStop = False
        '
        'PIC5
        '
        Me.PIC5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC5.Location = New System.Drawing.Point(648, 69)
        Me.PIC5.Name = "PIC5"
        Me.PIC5.Size = New System.Drawing.Size(120, 120)
        Me.PIC5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC5.TabIndex = 47
        Me.PIC5.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC4.Location = New System.Drawing.Point(522, 69)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(120, 120)
        Me.PIC4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC4.TabIndex = 46
        Me.PIC4.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC3.Location = New System.Drawing.Point(396, 69)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(120, 120)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 45
        Me.PIC3.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC2.Location = New System.Drawing.Point(270, 69)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(120, 120)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 44
        Me.PIC2.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(144, 69)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(120, 120)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 43
        Me.PIC1.TabStop = False
        '
        'PIC0
        '
        Me.PIC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC0.Location = New System.Drawing.Point(18, 69)
        Me.PIC0.Name = "PIC0"
        Me.PIC0.Size = New System.Drawing.Size(120, 120)
        Me.PIC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC0.TabIndex = 42
        Me.PIC0.TabStop = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(18, 11)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(85, 15)
        Me.LB1.TabIndex = 58
        Me.LB1.Text = "使用ドラム数"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB33)
        Me.GroupBox1.Controls.Add(Me.LB23)
        Me.GroupBox1.Controls.Add(Me.LNM2)
        Me.GroupBox1.Controls.Add(Me.LBX17)
        Me.GroupBox1.Controls.Add(Me.LNM1)
        Me.GroupBox1.Controls.Add(Me.LBX16)
        Me.GroupBox1.Controls.Add(Me.LB34)
        Me.GroupBox1.Controls.Add(Me.LB22)
        Me.GroupBox1.Controls.Add(Me.LB21)
        Me.GroupBox1.Controls.Add(Me.LB15)
        Me.GroupBox1.Controls.Add(Me.LB35)
        Me.GroupBox1.Controls.Add(Me.LB13)
        Me.GroupBox1.Controls.Add(Me.LB12)
        Me.GroupBox1.Controls.Add(Me.LB10)
        Me.GroupBox1.Controls.Add(Me.LB11)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 209)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1003, 176)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "画像データ"
        '
        'LB33
        '
        Me.LB33.AutoSize = True
        Me.LB33.Location = New System.Drawing.Point(16, 100)
        Me.LB33.Name = "LB33"
        Me.LB33.Size = New System.Drawing.Size(75, 15)
        Me.LB33.TabIndex = 43
        Me.LB33.Text = "ドラムサイズ"
        '
        'LB23
        '
        Me.LB23.AutoSize = True
        Me.LB23.Location = New System.Drawing.Point(635, 76)
        Me.LB23.Name = "LB23"
        Me.LB23.Size = New System.Drawing.Size(230, 15)
        Me.LB23.TabIndex = 42
        Me.LB23.Text = "ホイール(センター)クリック :全画面表示"
        Me.LB23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LNM2
        '
        Me.LNM2.AutoSize = True
        Me.LNM2.Location = New System.Drawing.Point(108, 52)
        Me.LNM2.Name = "LNM2"
        Me.LNM2.Size = New System.Drawing.Size(23, 15)
        Me.LNM2.TabIndex = 37
        Me.LNM2.Text = "**"
        '
        'LBX17
        '
        Me.LBX17.AutoSize = True
        Me.LBX17.Location = New System.Drawing.Point(249, 100)
        Me.LBX17.Name = "LBX17"
        Me.LBX17.Size = New System.Drawing.Size(50, 15)
        Me.LBX17.TabIndex = 64
        Me.LBX17.Text = "LBX17"
        '
        'LNM1
        '
        Me.LNM1.AutoSize = True
        Me.LNM1.Location = New System.Drawing.Point(108, 76)
        Me.LNM1.Name = "LNM1"
        Me.LNM1.Size = New System.Drawing.Size(23, 15)
        Me.LNM1.TabIndex = 36
        Me.LNM1.Text = "**"
        '
        'LBX16
        '
        Me.LBX16.AutoSize = True
        Me.LBX16.Location = New System.Drawing.Point(108, 100)
        Me.LBX16.Name = "LBX16"
        Me.LBX16.Size = New System.Drawing.Size(50, 15)
        Me.LBX16.TabIndex = 63
        Me.LBX16.Text = "LBX16"
        '
        'LB34
        '
        Me.LB34.AutoSize = True
        Me.LB34.Location = New System.Drawing.Point(16, 124)
        Me.LB34.Name = "LB34"
        Me.LB34.Size = New System.Drawing.Size(72, 15)
        Me.LB34.TabIndex = 35
        Me.LB34.Text = "画像サイズ"
        '
        'LB22
        '
        Me.LB22.AutoSize = True
        Me.LB22.Location = New System.Drawing.Point(635, 52)
        Me.LB22.Name = "LB22"
        Me.LB22.Size = New System.Drawing.Size(224, 15)
        Me.LB22.TabIndex = 34
        Me.LB22.Text = "右クリック : 画像の選択と情報表示　"
        Me.LB22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB21
        '
        Me.LB21.AutoSize = True
        Me.LB21.Location = New System.Drawing.Point(635, 28)
        Me.LB21.Name = "LB21"
        Me.LB21.Size = New System.Drawing.Size(187, 15)
        Me.LB21.TabIndex = 33
        Me.LB21.Text = "左クリック : 画像ファイルの選択"
        Me.LB21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.Location = New System.Drawing.Point(108, 148)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(47, 15)
        Me.LB15.TabIndex = 7
        Me.LB15.Text = "*****"
        '
        'LB35
        '
        Me.LB35.AutoSize = True
        Me.LB35.Location = New System.Drawing.Point(16, 148)
        Me.LB35.Name = "LB35"
        Me.LB35.Size = New System.Drawing.Size(52, 15)
        Me.LB35.TabIndex = 6
        Me.LB35.Text = "伸縮率"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Location = New System.Drawing.Point(108, 124)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(47, 15)
        Me.LB13.TabIndex = 4
        Me.LB13.Text = "*****"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Location = New System.Drawing.Point(16, 76)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(89, 15)
        Me.LB12.TabIndex = 3
        Me.LB12.Text = "ファイルサイズ "
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Location = New System.Drawing.Point(16, 28)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(22, 15)
        Me.LB10.TabIndex = 1
        Me.LB10.Text = "№"
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Location = New System.Drawing.Point(16, 52)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(69, 15)
        Me.LB11.TabIndex = 0
        Me.LB11.Text = "ファイル名 "
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(190, 9)
        Me.NUN1.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 60
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(335, 11)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(75, 15)
        Me.LB2.TabIndex = 61
        Me.LB2.Text = "ドラムサイズ"
        '
        'LBX1
        '
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX1.Location = New System.Drawing.Point(416, 11)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(86, 15)
        Me.LBX1.TabIndex = 62
        Me.LBX1.Text = "****×****"
        '
        'DOT_KEI
        '
        Me.DOT_KEI.Location = New System.Drawing.Point(585, 404)
        Me.DOT_KEI.Name = "DOT_KEI"
        Me.DOT_KEI.Size = New System.Drawing.Size(31, 26)
        Me.DOT_KEI.TabIndex = 69
        Me.DOT_KEI.TabStop = False
        Me.DOT_KEI.Visible = False
        '
        'PICBOX
        '
        Me.PICBOX.BackColor = System.Drawing.Color.White
        Me.PICBOX.Location = New System.Drawing.Point(703, 391)
        Me.PICBOX.Name = "PICBOX"
        Me.PICBOX.Size = New System.Drawing.Size(31, 81)
        Me.PICBOX.TabIndex = 70
        Me.PICBOX.TabStop = False
        Me.PICBOX.Visible = False
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(934, 403)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 71
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'ENDTM
        '
        Me.ENDTM.Interval = 1000
        '
        'CmdClr
        '
        Me.CmdClr.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr.Location = New System.Drawing.Point(24, 403)
        Me.CmdClr.Name = "CmdClr"
        Me.CmdClr.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr.TabIndex = 72
        Me.CmdClr.Text = "クリア(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdClr, "選択中のドラム画像をクリアします。")
        Me.CmdClr.UseVisualStyleBackColor = True
        '
        'S_rnd3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1037, 440)
        Me.Controls.Add(Me.PIC7)
        Me.Controls.Add(Me.PIC6)
        Me.Controls.Add(Me.PIC5)
        Me.Controls.Add(Me.PIC4)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.PIC0)
        Me.Controls.Add(Me.CmdClr)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.PICBOX)
        Me.Controls.Add(Me.DOT_KEI)
        Me.Controls.Add(Me.LBX1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd3"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－ドラム画像"
        CType(Me.PIC7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DOT_KEI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICBOX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PIC7 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC6 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC4 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC0 As System.Windows.Forms.PictureBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB34 As System.Windows.Forms.Label
    Friend WithEvents LB22 As System.Windows.Forms.Label
    Friend WithEvents LB21 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB35 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents LBX16 As System.Windows.Forms.Label
    Friend WithEvents LBX17 As System.Windows.Forms.Label
    Friend WithEvents DOT_KEI As System.Windows.Forms.PictureBox
    Friend WithEvents PICBOX As System.Windows.Forms.PictureBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ENDTM As System.Windows.Forms.Timer
    Friend WithEvents LB23 As System.Windows.Forms.Label
    Friend WithEvents LNM2 As System.Windows.Forms.Label
    Friend WithEvents LNM1 As System.Windows.Forms.Label
    Friend WithEvents LB33 As System.Windows.Forms.Label
    Friend WithEvents CmdClr As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
