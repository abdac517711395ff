<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp6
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
        components = New ComponentModel.Container()
        GroupBox1 = New GroupBox()
        OP2 = New RadioButton()
        OP1 = New RadioButton()
        LB03 = New Label()
        Picx8 = New PictureBox()
        Picx6 = New PictureBox()
        Picx2 = New PictureBox()
        Picx7 = New PictureBox()
        Picx1 = New PictureBox()
        Picx3 = New PictureBox()
        Picx4 = New PictureBox()
        Picx5 = New PictureBox()
        Picx0 = New PictureBox()
        LB21 = New Label()
        LB07 = New Label()
        NUM1 = New NumericUpDown()
        LB04 = New Label()
        LB05 = New Label()
        NUM2 = New NumericUpDown()
        NUM3 = New NumericUpDown()
        LB06 = New Label()
        LB22 = New Label()
        CmdTst1 = New Button()
        CmdTst2 = New Button()
        CmdTst3 = New Button()
        NUM4 = New NumericUpDown()
        CmdUpd = New Button()
        CmdInit = New Button()
        TM1 = New Timer(components)
        TM2 = New Timer(components)
        TM3 = New Timer(components)
        ColorDialog1 = New ColorDialog()
        ToolTip1 = New ToolTip(components)
        OP3 = New RadioButton()
        NUM5 = New NumericUpDown()
        GroupBox2 = New GroupBox()
        OP4 = New RadioButton()
        LB08 = New Label()
        LB09 = New Label()
        LB23 = New Label()
        BT1 = New Button()
        BT5 = New Button()
        LB01 = New Label()
        LB02 = New Label()
        LC1 = New Label()
        LC2 = New Label()
        LC3 = New Label()
        LC5 = New Label()
        LC4 = New Label()
        GroupBox1.SuspendLayout()
        CType(Picx8, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx6, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx2, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx7, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx3, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx4, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx5, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picx0, ComponentModel.ISupportInitialize).BeginInit()
        CType(NUM1, ComponentModel.ISupportInitialize).BeginInit()
        CType(NUM2, ComponentModel.ISupportInitialize).BeginInit()
        CType(NUM3, ComponentModel.ISupportInitialize).BeginInit()
        CType(NUM4, ComponentModel.ISupportInitialize).BeginInit()
        CType(NUM5, ComponentModel.ISupportInitialize).BeginInit()
        GroupBox2.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(OP2)
        GroupBox1.Controls.Add(OP1)
        GroupBox1.Location = New Point(148, 115)
        GroupBox1.Margin = New Padding(4)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Padding = New Padding(4)
        GroupBox1.Size = New Size(191, 40)
        GroupBox1.TabIndex = 16
        GroupBox1.TabStop = False
        ' 
        ' OP2
        ' 
        OP2.AutoSize = True
        OP2.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        OP2.Location = New Point(106, 15)
        OP2.Margin = New Padding(4)
        OP2.Name = "OP2"
        OP2.Size = New Size(61, 19)
        OP2.TabIndex = 1
        OP2.TabStop = True
        OP2.Text = "しない"
        ToolTip1.SetToolTip(OP2, "ドラム枠を点滅させません。")
        OP2.UseVisualStyleBackColor = True
        ' 
        ' OP1
        ' 
        OP1.AutoSize = True
        OP1.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        OP1.Location = New Point(25, 15)
        OP1.Margin = New Padding(4)
        OP1.Name = "OP1"
        OP1.Size = New Size(49, 19)
        OP1.TabIndex = 0
        OP1.TabStop = True
        OP1.Text = "する"
        ToolTip1.SetToolTip(OP1, "動作時にトラム枠を点滅します。")
        OP1.UseVisualStyleBackColor = True
        ' 
        ' LB03
        ' 
        LB03.AutoSize = True
        LB03.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB03.Location = New Point(23, 133)
        LB03.Margin = New Padding(4, 0, 4, 0)
        LB03.Name = "LB03"
        LB03.Size = New Size(64, 15)
        LB03.TabIndex = 15
        LB03.Text = "枠の点滅"
        ' 
        ' Picx8
        ' 
        Picx8.BackColor = Color.Black
        Picx8.Location = New Point(322, 278)
        Picx8.Name = "Picx8"
        Picx8.Size = New Size(32, 27)
        Picx8.TabIndex = 43
        Picx8.TabStop = False
        ToolTip1.SetToolTip(Picx8, "左クリックで色指定ができます。")
        ' 
        ' Picx6
        ' 
        Picx6.BackColor = Color.Black
        Picx6.Location = New Point(246, 278)
        Picx6.Name = "Picx6"
        Picx6.Size = New Size(32, 27)
        Picx6.TabIndex = 39
        Picx6.TabStop = False
        ToolTip1.SetToolTip(Picx6, "左クリックで色指定ができます。")
        ' 
        ' Picx2
        ' 
        Picx2.BackColor = Color.Black
        Picx2.Location = New Point(322, 199)
        Picx2.Name = "Picx2"
        Picx2.Size = New Size(32, 27)
        Picx2.TabIndex = 37
        Picx2.TabStop = False
        ToolTip1.SetToolTip(Picx2, "左クリックで色指定ができます。")
        ' 
        ' Picx7
        ' 
        Picx7.BackColor = Color.Black
        Picx7.Location = New Point(284, 278)
        Picx7.Name = "Picx7"
        Picx7.Size = New Size(32, 27)
        Picx7.TabIndex = 41
        Picx7.TabStop = False
        ToolTip1.SetToolTip(Picx7, "左クリックで色指定ができます。")
        ' 
        ' Picx1
        ' 
        Picx1.BackColor = Color.Black
        Picx1.Location = New Point(284, 199)
        Picx1.Name = "Picx1"
        Picx1.Size = New Size(32, 27)
        Picx1.TabIndex = 36
        Picx1.TabStop = False
        ToolTip1.SetToolTip(Picx1, "左クリックで色指定ができます。")
        ' 
        ' Picx3
        ' 
        Picx3.BackColor = Color.Black
        Picx3.Location = New Point(246, 239)
        Picx3.Name = "Picx3"
        Picx3.Size = New Size(32, 27)
        Picx3.TabIndex = 38
        Picx3.TabStop = False
        ToolTip1.SetToolTip(Picx3, "左クリックで色指定ができます。")
        ' 
        ' Picx4
        ' 
        Picx4.BackColor = Color.Black
        Picx4.Location = New Point(284, 239)
        Picx4.Name = "Picx4"
        Picx4.Size = New Size(32, 27)
        Picx4.TabIndex = 40
        Picx4.TabStop = False
        ToolTip1.SetToolTip(Picx4, "左クリックで色指定ができます。")
        ' 
        ' Picx5
        ' 
        Picx5.BackColor = Color.Black
        Picx5.Location = New Point(322, 239)
        Picx5.Name = "Picx5"
        Picx5.Size = New Size(32, 27)
        Picx5.TabIndex = 44
        Picx5.TabStop = False
        ToolTip1.SetToolTip(Picx5, "左クリックで色指定ができます。")
        ' 
        ' Picx0
        ' 
        Picx0.BackColor = Color.Black
        Picx0.Location = New Point(246, 199)
        Picx0.Name = "Picx0"
        Picx0.Size = New Size(32, 27)
        Picx0.TabIndex = 42
        Picx0.TabStop = False
        ToolTip1.SetToolTip(Picx0, "左クリックで色指定ができます。")
        ' 
        ' LB21
        ' 
        LB21.AutoSize = True
        LB21.Font = New Font("MS UI Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB21.Location = New Point(134, 170)
        LB21.Margin = New Padding(4, 0, 4, 0)
        LB21.Name = "LB21"
        LB21.Size = New Size(79, 12)
        LB21.TabIndex = 46
        LB21.Text = "間隔(1/100秒)"
        ' 
        ' LB07
        ' 
        LB07.AutoSize = True
        LB07.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB07.Location = New Point(23, 329)
        LB07.Margin = New Padding(4, 0, 4, 0)
        LB07.Name = "LB07"
        LB07.Size = New Size(59, 15)
        LB07.TabIndex = 47
        LB07.Text = "枠の太さ"
        ' 
        ' NUM1
        ' 
        NUM1.BorderStyle = BorderStyle.FixedSingle
        NUM1.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        NUM1.Location = New Point(148, 199)
        NUM1.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        NUM1.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        NUM1.Name = "NUM1"
        NUM1.Size = New Size(47, 22)
        NUM1.TabIndex = 48
        NUM1.TextAlign = HorizontalAlignment.Center
        ToolTip1.SetToolTip(NUM1, "色の変化の間隔を設定します。")
        NUM1.Value = New Decimal(New Integer() {3, 0, 0, 0})
        ' 
        ' LB04
        ' 
        LB04.AutoSize = True
        LB04.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB04.Location = New Point(23, 202)
        LB04.Margin = New Padding(4, 0, 4, 0)
        LB04.Name = "LB04"
        LB04.Size = New Size(52, 15)
        LB04.TabIndex = 49
        LB04.Text = "動作時"
        ' 
        ' LB05
        ' 
        LB05.AutoSize = True
        LB05.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB05.Location = New Point(23, 242)
        LB05.Margin = New Padding(4, 0, 4, 0)
        LB05.Name = "LB05"
        LB05.Size = New Size(85, 15)
        LB05.TabIndex = 50
        LB05.Text = "リーチ動作時"
        ' 
        ' NUM2
        ' 
        NUM2.BorderStyle = BorderStyle.FixedSingle
        NUM2.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        NUM2.Location = New Point(148, 239)
        NUM2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        NUM2.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        NUM2.Name = "NUM2"
        NUM2.Size = New Size(47, 22)
        NUM2.TabIndex = 51
        NUM2.TextAlign = HorizontalAlignment.Center
        ToolTip1.SetToolTip(NUM2, "色の変化の間隔を設定します。")
        NUM2.Value = New Decimal(New Integer() {3, 0, 0, 0})
        ' 
        ' NUM3
        ' 
        NUM3.BorderStyle = BorderStyle.FixedSingle
        NUM3.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        NUM3.Location = New Point(148, 278)
        NUM3.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        NUM3.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        NUM3.Name = "NUM3"
        NUM3.Size = New Size(47, 22)
        NUM3.TabIndex = 52
        NUM3.TextAlign = HorizontalAlignment.Center
        ToolTip1.SetToolTip(NUM3, "色の変化の間隔を設定します。")
        NUM3.Value = New Decimal(New Integer() {3, 0, 0, 0})
        ' 
        ' LB06
        ' 
        LB06.AutoSize = True
        LB06.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB06.Location = New Point(25, 281)
        LB06.Margin = New Padding(4, 0, 4, 0)
        LB06.Name = "LB06"
        LB06.Size = New Size(73, 15)
        LB06.TabIndex = 53
        LB06.Text = "フラッシュ時"
        ' 
        ' LB22
        ' 
        LB22.AutoSize = True
        LB22.Font = New Font("MS UI Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB22.Location = New Point(244, 170)
        LB22.Margin = New Padding(4, 0, 4, 0)
        LB22.Name = "LB22"
        LB22.Size = New Size(53, 12)
        LB22.TabIndex = 54
        LB22.Text = "枠色設定"
        ' 
        ' CmdTst1
        ' 
        CmdTst1.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        CmdTst1.Location = New Point(496, 199)
        CmdTst1.Margin = New Padding(4)
        CmdTst1.Name = "CmdTst1"
        CmdTst1.Size = New Size(88, 25)
        CmdTst1.TabIndex = 138
        CmdTst1.Text = "テスト"
        ToolTip1.SetToolTip(CmdTst1, "設定をテストします。(再度、クリックすると停止)")
        CmdTst1.UseVisualStyleBackColor = True
        ' 
        ' CmdTst2
        ' 
        CmdTst2.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        CmdTst2.Location = New Point(496, 240)
        CmdTst2.Margin = New Padding(4)
        CmdTst2.Name = "CmdTst2"
        CmdTst2.Size = New Size(88, 25)
        CmdTst2.TabIndex = 139
        CmdTst2.Text = "テスト"
        ToolTip1.SetToolTip(CmdTst2, "設定をテストします。(再度、クリックすると停止)")
        CmdTst2.UseVisualStyleBackColor = True
        ' 
        ' CmdTst3
        ' 
        CmdTst3.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        CmdTst3.Location = New Point(496, 281)
        CmdTst3.Margin = New Padding(4)
        CmdTst3.Name = "CmdTst3"
        CmdTst3.Size = New Size(88, 25)
        CmdTst3.TabIndex = 140
        CmdTst3.Text = "テスト"
        ToolTip1.SetToolTip(CmdTst3, "設定をテストします。(再度、クリックすると停止)")
        CmdTst3.UseVisualStyleBackColor = True
        ' 
        ' NUM4
        ' 
        NUM4.BorderStyle = BorderStyle.FixedSingle
        NUM4.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        NUM4.Location = New Point(148, 326)
        NUM4.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        NUM4.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        NUM4.Name = "NUM4"
        NUM4.Size = New Size(47, 22)
        NUM4.TabIndex = 141
        NUM4.TextAlign = HorizontalAlignment.Center
        ToolTip1.SetToolTip(NUM4, "枠の太さを設定します。")
        NUM4.Value = New Decimal(New Integer() {2, 0, 0, 0})
        ' 
        ' CmdUpd
        ' 
        CmdUpd.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        CmdUpd.Location = New Point(486, 501)
        CmdUpd.Margin = New Padding(5)
        CmdUpd.Name = "CmdUpd"
        CmdUpd.Size = New Size(88, 25)
        CmdUpd.TabIndex = 142
        CmdUpd.Text = "登録(&U)"
        ToolTip1.SetToolTip(CmdUpd, "設定を登録します。")
        CmdUpd.UseVisualStyleBackColor = True
        ' 
        ' CmdInit
        ' 
        CmdInit.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        CmdInit.Location = New Point(26, 501)
        CmdInit.Margin = New Padding(5)
        CmdInit.Name = "CmdInit"
        CmdInit.Size = New Size(88, 25)
        CmdInit.TabIndex = 143
        CmdInit.Text = "初期値(&K)"
        ToolTip1.SetToolTip(CmdInit, "設定を初期値にします。")
        CmdInit.UseVisualStyleBackColor = True
        ' 
        ' TM1
        ' 
        ' 
        ' TM2
        ' 
        ' 
        ' TM3
        ' 
        ' 
        ' ToolTip1
        ' 
        ToolTip1.ToolTipTitle = "動作時にドラム枠を点滅します。"
        ' 
        ' OP3
        ' 
        OP3.AutoSize = True
        OP3.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        OP3.Location = New Point(25, 15)
        OP3.Margin = New Padding(4)
        OP3.Name = "OP3"
        OP3.Size = New Size(49, 19)
        OP3.TabIndex = 0
        OP3.TabStop = True
        OP3.Text = "する"
        ToolTip1.SetToolTip(OP3, "当選時に画像を点滅します。")
        OP3.UseVisualStyleBackColor = True
        ' 
        ' NUM5
        ' 
        NUM5.BorderStyle = BorderStyle.FixedSingle
        NUM5.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        NUM5.Location = New Point(148, 461)
        NUM5.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        NUM5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        NUM5.Name = "NUM5"
        NUM5.Size = New Size(47, 22)
        NUM5.TabIndex = 146
        NUM5.TextAlign = HorizontalAlignment.Center
        ToolTip1.SetToolTip(NUM5, "当選点滅間隔を設定します。")
        NUM5.Value = New Decimal(New Integer() {3, 0, 0, 0})
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Controls.Add(OP4)
        GroupBox2.Controls.Add(OP3)
        GroupBox2.Location = New Point(148, 383)
        GroupBox2.Margin = New Padding(4)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Padding = New Padding(4)
        GroupBox2.Size = New Size(191, 40)
        GroupBox2.TabIndex = 145
        GroupBox2.TabStop = False
        ' 
        ' OP4
        ' 
        OP4.AutoSize = True
        OP4.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        OP4.Location = New Point(106, 15)
        OP4.Margin = New Padding(4)
        OP4.Name = "OP4"
        OP4.Size = New Size(61, 19)
        OP4.TabIndex = 1
        OP4.TabStop = True
        OP4.Text = "しない"
        OP4.UseVisualStyleBackColor = True
        ' 
        ' LB08
        ' 
        LB08.AutoSize = True
        LB08.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB08.Location = New Point(23, 399)
        LB08.Margin = New Padding(4, 0, 4, 0)
        LB08.Name = "LB08"
        LB08.Size = New Size(67, 15)
        LB08.TabIndex = 144
        LB08.Text = "当選点滅"
        ' 
        ' LB09
        ' 
        LB09.AutoSize = True
        LB09.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB09.Location = New Point(25, 464)
        LB09.Margin = New Padding(4, 0, 4, 0)
        LB09.Name = "LB09"
        LB09.Size = New Size(37, 15)
        LB09.TabIndex = 147
        LB09.Text = "間隔"
        ' 
        ' LB23
        ' 
        LB23.AutoSize = True
        LB23.Font = New Font("MS UI Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB23.Location = New Point(134, 436)
        LB23.Margin = New Padding(4, 0, 4, 0)
        LB23.Name = "LB23"
        LB23.Size = New Size(79, 12)
        LB23.TabIndex = 148
        LB23.Text = "間隔(1/100秒)"
        ' 
        ' BT1
        ' 
        BT1.Font = New Font("MS UI Gothic", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        BT1.Location = New Point(256, 15)
        BT1.Name = "BT1"
        BT1.Size = New Size(93, 32)
        BT1.TabIndex = 149
        BT1.Text = "設定(&A)"
        BT1.UseVisualStyleBackColor = True
        ' 
        ' BT5
        ' 
        BT5.Font = New Font("MS UI Gothic", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        BT5.Location = New Point(256, 61)
        BT5.Name = "BT5"
        BT5.Size = New Size(93, 32)
        BT5.TabIndex = 150
        BT5.Text = "設定(&B)"
        BT5.UseVisualStyleBackColor = True
        ' 
        ' LB01
        ' 
        LB01.AutoSize = True
        LB01.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB01.Location = New Point(25, 24)
        LB01.Margin = New Padding(4, 0, 4, 0)
        LB01.Name = "LB01"
        LB01.Size = New Size(67, 15)
        LB01.TabIndex = 151
        LB01.Text = "待機枠色"
        ' 
        ' LB02
        ' 
        LB02.AutoSize = True
        LB02.Font = New Font("MS UI Gothic", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        LB02.Location = New Point(23, 62)
        LB02.Margin = New Padding(4, 0, 4, 0)
        LB02.Name = "LB02"
        LB02.Size = New Size(67, 15)
        LB02.TabIndex = 152
        LB02.Text = "静止枠色"
        ' 
        ' LC1
        ' 
        LC1.BackColor = Color.Red
        LC1.Location = New Point(388, 199)
        LC1.Name = "LC1"
        LC1.Size = New Size(85, 15)
        LC1.TabIndex = 155
        ' 
        ' LC2
        ' 
        LC2.BackColor = Color.Red
        LC2.Location = New Point(388, 242)
        LC2.Name = "LC2"
        LC2.Size = New Size(85, 15)
        LC2.TabIndex = 156
        ' 
        ' LC3
        ' 
        LC3.BackColor = Color.Red
        LC3.Location = New Point(388, 281)
        LC3.Name = "LC3"
        LC3.Size = New Size(85, 15)
        LC3.TabIndex = 157
        ' 
        ' LC5
        ' 
        LC5.BackColor = Color.Red
        LC5.Location = New Point(146, 64)
        LC5.Name = "LC5"
        LC5.Size = New Size(85, 15)
        LC5.TabIndex = 159
        ' 
        ' LC4
        ' 
        LC4.BackColor = Color.Red
        LC4.Location = New Point(146, 23)
        LC4.Name = "LC4"
        LC4.Size = New Size(85, 15)
        LC4.TabIndex = 158
        ' 
        ' S_sp6
        ' 
        AutoScaleDimensions = New SizeF(6F, 12F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(597, 536)
        Controls.Add(LC5)
        Controls.Add(LC4)
        Controls.Add(LC3)
        Controls.Add(LC2)
        Controls.Add(LC1)
        Controls.Add(LB02)
        Controls.Add(LB01)
        Controls.Add(BT5)
        Controls.Add(BT1)
        Controls.Add(LB23)
        Controls.Add(LB09)
        Controls.Add(NUM5)
        Controls.Add(GroupBox2)
        Controls.Add(LB08)
        Controls.Add(CmdInit)
        Controls.Add(CmdUpd)
        Controls.Add(NUM4)
        Controls.Add(CmdTst3)
        Controls.Add(CmdTst2)
        Controls.Add(CmdTst1)
        Controls.Add(LB22)
        Controls.Add(LB06)
        Controls.Add(NUM3)
        Controls.Add(NUM2)
        Controls.Add(LB05)
        Controls.Add(LB04)
        Controls.Add(NUM1)
        Controls.Add(LB07)
        Controls.Add(LB21)
        Controls.Add(Picx8)
        Controls.Add(Picx6)
        Controls.Add(Picx2)
        Controls.Add(Picx7)
        Controls.Add(Picx1)
        Controls.Add(Picx3)
        Controls.Add(Picx4)
        Controls.Add(Picx5)
        Controls.Add(Picx0)
        Controls.Add(GroupBox1)
        Controls.Add(LB03)
        Font = New Font("MS UI Gothic", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "S_sp6"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        Text = "設定2－効果"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        CType(Picx8, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx6, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx2, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx7, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx1, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx3, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx4, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx5, ComponentModel.ISupportInitialize).EndInit()
        CType(Picx0, ComponentModel.ISupportInitialize).EndInit()
        CType(NUM1, ComponentModel.ISupportInitialize).EndInit()
        CType(NUM2, ComponentModel.ISupportInitialize).EndInit()
        CType(NUM3, ComponentModel.ISupportInitialize).EndInit()
        CType(NUM4, ComponentModel.ISupportInitialize).EndInit()
        CType(NUM5, ComponentModel.ISupportInitialize).EndInit()
        GroupBox2.ResumeLayout(False)
        GroupBox2.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents LB03 As System.Windows.Forms.Label
    Friend WithEvents Picx8 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx6 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx2 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx7 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx1 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx3 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx4 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx5 As System.Windows.Forms.PictureBox
    Friend WithEvents Picx0 As System.Windows.Forms.PictureBox
    Friend WithEvents LB21 As System.Windows.Forms.Label
    Friend WithEvents LB07 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB04 As System.Windows.Forms.Label
    Friend WithEvents LB05 As System.Windows.Forms.Label
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB06 As System.Windows.Forms.Label
    Friend WithEvents LB22 As System.Windows.Forms.Label
    Friend WithEvents CmdTst1 As System.Windows.Forms.Button
    Friend WithEvents CmdTst2 As System.Windows.Forms.Button
    Friend WithEvents CmdTst3 As System.Windows.Forms.Button
    Friend WithEvents NUM4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdInit As System.Windows.Forms.Button
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents TM2 As System.Windows.Forms.Timer
    Friend WithEvents TM3 As System.Windows.Forms.Timer
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents OP4 As Windows.Forms.RadioButton
    Friend WithEvents OP3 As Windows.Forms.RadioButton
    Friend WithEvents LB08 As Windows.Forms.Label
    Friend WithEvents LB09 As Windows.Forms.Label
    Friend WithEvents NUM5 As Windows.Forms.NumericUpDown
    Friend WithEvents LB23 As Windows.Forms.Label
    Friend WithEvents BT1 As Windows.Forms.Button
    Friend WithEvents BT5 As Windows.Forms.Button
    Friend WithEvents LB01 As Windows.Forms.Label
    Friend WithEvents LB02 As Windows.Forms.Label
    Friend WithEvents LC1 As Windows.Forms.Label
    Friend WithEvents LC2 As Windows.Forms.Label
    Friend WithEvents LC3 As Windows.Forms.Label
    Friend WithEvents LC5 As Windows.Forms.Label
    Friend WithEvents LC4 As Windows.Forms.Label
End Class
