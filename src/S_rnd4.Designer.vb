<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd4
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
        Me.LB01 = New System.Windows.Forms.Label()
        Me.LB02 = New System.Windows.Forms.Label()
        Me.LB03 = New System.Windows.Forms.Label()
        Me.LB04 = New System.Windows.Forms.Label()
        Me.NUN2 = New System.Windows.Forms.NumericUpDown()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.NUN3 = New System.Windows.Forms.NumericUpDown()
        Me.NUN4 = New System.Windows.Forms.NumericUpDown()
        Me.LB05 = New System.Windows.Forms.Label()
        Me.LB06 = New System.Windows.Forms.Label()
        Me.LB07 = New System.Windows.Forms.Label()
        Me.LB08 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB09 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.LB21 = New System.Windows.Forms.Label()
        Me.LB22 = New System.Windows.Forms.Label()
        Me.LB23 = New System.Windows.Forms.Label()
        Me.LB24 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OPGG4 = New System.Windows.Forms.RadioButton()
        Me.OPGG3 = New System.Windows.Forms.RadioButton()
        Me.OPGG2 = New System.Windows.Forms.RadioButton()
        Me.OPGG1 = New System.Windows.Forms.RadioButton()
        Me.NUN8 = New System.Windows.Forms.NumericUpDown()
        Me.NUN9 = New System.Windows.Forms.NumericUpDown()
        Me.LB25 = New System.Windows.Forms.Label()
        Me.LB26 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OPX12 = New System.Windows.Forms.RadioButton()
        Me.OPX11 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OPX22 = New System.Windows.Forms.RadioButton()
        Me.OPX21 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OPX32 = New System.Windows.Forms.RadioButton()
        Me.OPX31 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OPX42 = New System.Windows.Forms.RadioButton()
        Me.OPX41 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.OPX52 = New System.Windows.Forms.RadioButton()
        Me.OPX51 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.OPX62 = New System.Windows.Forms.RadioButton()
        Me.OPX61 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.OPX72 = New System.Windows.Forms.RadioButton()
        Me.OPX71 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.OPCK3 = New System.Windows.Forms.RadioButton()
        Me.OPCK2 = New System.Windows.Forms.RadioButton()
        Me.OPCK1 = New System.Windows.Forms.RadioButton()
        Me.CmdB = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OPX82 = New System.Windows.Forms.RadioButton()
        Me.OPX81 = New System.Windows.Forms.RadioButton()
        Me.OPX92 = New System.Windows.Forms.RadioButton()
        Me.OPX91 = New System.Windows.Forms.RadioButton()
        Me.LB16 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.LB17 = New System.Windows.Forms.Label()
        Me.LB18 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'LB01
        '
        Me.LB01.AutoSize = True
        Me.LB01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB01.Location = New System.Drawing.Point(18, 14)
        Me.LB01.Name = "LB01"
        Me.LB01.Size = New System.Drawing.Size(92, 15)
        Me.LB01.TabIndex = 0
        Me.LB01.Text = "動作時間(秒)"
        '
        'LB02
        '
        Me.LB02.AutoSize = True
        Me.LB02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB02.Location = New System.Drawing.Point(18, 44)
        Me.LB02.Name = "LB02"
        Me.LB02.Size = New System.Drawing.Size(95, 15)
        Me.LB02.TabIndex = 1
        Me.LB02.Text = "リーチ時間(秒)"
        '
        'LB03
        '
        Me.LB03.AutoSize = True
        Me.LB03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB03.Location = New System.Drawing.Point(18, 73)
        Me.LB03.Name = "LB03"
        Me.LB03.Size = New System.Drawing.Size(116, 15)
        Me.LB03.TabIndex = 2
        Me.LB03.Text = "当り静止時間(秒)"
        '
        'LB04
        '
        Me.LB04.AutoSize = True
        Me.LB04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB04.Location = New System.Drawing.Point(18, 104)
        Me.LB04.Name = "LB04"
        Me.LB04.Size = New System.Drawing.Size(128, 15)
        Me.LB04.TabIndex = 3
        Me.LB04.Text = "ハズレ静止時間(秒)"
        '
        'NUN2
        '
        Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN2.Location = New System.Drawing.Point(176, 44)
        Me.NUN2.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN2.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUN2.Name = "NUN2"
        Me.NUN2.Size = New System.Drawing.Size(40, 22)
        Me.NUN2.TabIndex = 1
        Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN2, "リーチの動作時間です。")
        Me.NUN2.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(176, 14)
        Me.NUN1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 0
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN1, "ドラムの停止動作が開始するまで時間です。")
        Me.NUN1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NUN3
        '
        Me.NUN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN3.Location = New System.Drawing.Point(176, 74)
        Me.NUN3.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN3.Name = "NUN3"
        Me.NUN3.Size = New System.Drawing.Size(40, 22)
        Me.NUN3.TabIndex = 2
        Me.NUN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN3, "当りドラムの表示時間です。")
        Me.NUN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN4
        '
        Me.NUN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN4.Location = New System.Drawing.Point(176, 104)
        Me.NUN4.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN4.Name = "NUN4"
        Me.NUN4.Size = New System.Drawing.Size(40, 22)
        Me.NUN4.TabIndex = 3
        Me.NUN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN4, "ハズレドラムの表示時間です。")
        Me.NUN4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LB05
        '
        Me.LB05.AutoSize = True
        Me.LB05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB05.Location = New System.Drawing.Point(18, 145)
        Me.LB05.Name = "LB05"
        Me.LB05.Size = New System.Drawing.Size(67, 15)
        Me.LB05.TabIndex = 10
        Me.LB05.Text = "回転方向"
        '
        'LB06
        '
        Me.LB06.AutoSize = True
        Me.LB06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB06.Location = New System.Drawing.Point(18, 186)
        Me.LB06.Name = "LB06"
        Me.LB06.Size = New System.Drawing.Size(88, 15)
        Me.LB06.TabIndex = 11
        Me.LB06.Text = "特殊リーチ(%)"
        '
        'LB07
        '
        Me.LB07.AutoSize = True
        Me.LB07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB07.Location = New System.Drawing.Point(18, 217)
        Me.LB07.Name = "LB07"
        Me.LB07.Size = New System.Drawing.Size(88, 15)
        Me.LB07.TabIndex = 12
        Me.LB07.Text = "リーチ確率(%)"
        '
        'LB08
        '
        Me.LB08.AutoSize = True
        Me.LB08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB08.Location = New System.Drawing.Point(18, 267)
        Me.LB08.Name = "LB08"
        Me.LB08.Size = New System.Drawing.Size(79, 15)
        Me.LB08.TabIndex = 14
        Me.LB08.Text = "ストップ使用"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB12.Location = New System.Drawing.Point(18, 483)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(82, 15)
        Me.LB12.TabIndex = 15
        Me.LB12.Text = "サウンド使用"
        '
        'LB09
        '
        Me.LB09.AutoSize = True
        Me.LB09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB09.Location = New System.Drawing.Point(18, 321)
        Me.LB09.Name = "LB09"
        Me.LB09.Size = New System.Drawing.Size(70, 15)
        Me.LB09.TabIndex = 16
        Me.LB09.Text = "マウス使用"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB13.Location = New System.Drawing.Point(420, 267)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(61, 15)
        Me.LB13.TabIndex = 17
        Me.LB13.Text = "当り表示"
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB10.Location = New System.Drawing.Point(18, 375)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(73, 15)
        Me.LB10.TabIndex = 18
        Me.LB10.Text = "ハズレ表示"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB14.Location = New System.Drawing.Point(420, 321)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(67, 15)
        Me.LB14.TabIndex = 19
        Me.LB14.Text = "終了表示"
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB11.Location = New System.Drawing.Point(18, 425)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(67, 15)
        Me.LB11.TabIndex = 20
        Me.LB11.Text = "本数表示"
        '
        'LB15
        '
        Me.LB15.AutoSize = True
        Me.LB15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB15.Location = New System.Drawing.Point(420, 371)
        Me.LB15.Name = "LB15"
        Me.LB15.Size = New System.Drawing.Size(67, 15)
        Me.LB15.TabIndex = 23
        Me.LB15.Text = "表示復帰"
        '
        'LB21
        '
        Me.LB21.AutoSize = True
        Me.LB21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB21.Location = New System.Drawing.Point(239, 16)
        Me.LB21.Name = "LB21"
        Me.LB21.Size = New System.Drawing.Size(216, 15)
        Me.LB21.TabIndex = 25
        Me.LB21.Text = "停止動作が始まるまでの時間です。"
        '
        'LB22
        '
        Me.LB22.AutoSize = True
        Me.LB22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB22.Location = New System.Drawing.Point(239, 46)
        Me.LB22.Name = "LB22"
        Me.LB22.Size = New System.Drawing.Size(482, 15)
        Me.LB22.TabIndex = 26
        Me.LB22.Text = "リーチの動作時間です。当選時で最長でドラムが1回転する時間が加算されます。"
        '
        'LB23
        '
        Me.LB23.AutoSize = True
        Me.LB23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB23.Location = New System.Drawing.Point(239, 74)
        Me.LB23.Name = "LB23"
        Me.LB23.Size = New System.Drawing.Size(258, 15)
        Me.LB23.TabIndex = 27
        Me.LB23.Text = "ドラムの当り結果を表示している時間です。"
        '
        'LB24
        '
        Me.LB24.AutoSize = True
        Me.LB24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB24.Location = New System.Drawing.Point(239, 104)
        Me.LB24.Name = "LB24"
        Me.LB24.Size = New System.Drawing.Size(270, 15)
        Me.LB24.TabIndex = 28
        Me.LB24.Text = "ドラムのハズレ結果を表示している時間です。"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OPGG4)
        Me.GroupBox1.Controls.Add(Me.OPGG3)
        Me.GroupBox1.Controls.Add(Me.OPGG2)
        Me.GroupBox1.Controls.Add(Me.OPGG1)
        Me.GroupBox1.Location = New System.Drawing.Point(176, 132)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(256, 40)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'OPGG4
        '
        Me.OPGG4.AutoSize = True
        Me.OPGG4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPGG4.Location = New System.Drawing.Point(173, 15)
        Me.OPGG4.Name = "OPGG4"
        Me.OPGG4.Size = New System.Drawing.Size(69, 19)
        Me.OPGG4.TabIndex = 3
        Me.OPGG4.TabStop = True
        Me.OPGG4.Text = "ランダム"
        Me.ToolTip1.SetToolTip(Me.OPGG4, "回転方向はランダムです。")
        Me.OPGG4.UseVisualStyleBackColor = True
        '
        'OPGG3
        '
        Me.OPGG3.AutoSize = True
        Me.OPGG3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPGG3.Location = New System.Drawing.Point(112, 15)
        Me.OPGG3.Name = "OPGG3"
        Me.OPGG3.Size = New System.Drawing.Size(55, 19)
        Me.OPGG3.TabIndex = 2
        Me.OPGG3.TabStop = True
        Me.OPGG3.Text = "↓↑"
        Me.ToolTip1.SetToolTip(Me.OPGG3, "交互(↑↓)に回転します。")
        Me.OPGG3.UseVisualStyleBackColor = True
        '
        'OPGG2
        '
        Me.OPGG2.AutoSize = True
        Me.OPGG2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPGG2.Location = New System.Drawing.Point(66, 15)
        Me.OPGG2.Name = "OPGG2"
        Me.OPGG2.Size = New System.Drawing.Size(40, 19)
        Me.OPGG2.TabIndex = 1
        Me.OPGG2.TabStop = True
        Me.OPGG2.Text = "↓"
        Me.ToolTip1.SetToolTip(Me.OPGG2, "逆(↓)へ回転します。")
        Me.OPGG2.UseVisualStyleBackColor = True
        '
        'OPGG1
        '
        Me.OPGG1.AutoSize = True
        Me.OPGG1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPGG1.Location = New System.Drawing.Point(19, 15)
        Me.OPGG1.Name = "OPGG1"
        Me.OPGG1.Size = New System.Drawing.Size(40, 19)
        Me.OPGG1.TabIndex = 0
        Me.OPGG1.TabStop = True
        Me.OPGG1.Text = "↑"
        Me.ToolTip1.SetToolTip(Me.OPGG1, "順(↑)へ回転します。")
        Me.OPGG1.UseVisualStyleBackColor = True
        '
        'NUN8
        '
        Me.NUN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN8.Location = New System.Drawing.Point(178, 187)
        Me.NUN8.Maximum = New Decimal(New Integer() {80, 0, 0, 0})
        Me.NUN8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN8.Name = "NUN8"
        Me.NUN8.Size = New System.Drawing.Size(40, 22)
        Me.NUN8.TabIndex = 5
        Me.NUN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN8, "特殊リーチの発生率です。")
        Me.NUN8.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN9
        '
        Me.NUN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN9.Location = New System.Drawing.Point(178, 217)
        Me.NUN9.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUN9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN9.Name = "NUN9"
        Me.NUN9.Size = New System.Drawing.Size(40, 22)
        Me.NUN9.TabIndex = 6
        Me.NUN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN9, "すべてのリーチの発生率です。")
        Me.NUN9.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LB25
        '
        Me.LB25.AutoSize = True
        Me.LB25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB25.Location = New System.Drawing.Point(239, 188)
        Me.LB25.Name = "LB25"
        Me.LB25.Size = New System.Drawing.Size(333, 15)
        Me.LB25.TabIndex = 40
        Me.LB25.Text = "リーチすべてに対しての特殊リーチの発生率(0～80％)。"
        '
        'LB26
        '
        Me.LB26.AutoSize = True
        Me.LB26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB26.Location = New System.Drawing.Point(239, 219)
        Me.LB26.Name = "LB26"
        Me.LB26.Size = New System.Drawing.Size(432, 15)
        Me.LB26.TabIndex = 41
        Me.LB26.Text = "リーチの発生率(0～50)。だだし、(100/ドラム数)以下は無効になります。"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OPX12)
        Me.GroupBox2.Controls.Add(Me.OPX11)
        Me.GroupBox2.Location = New System.Drawing.Point(178, 254)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "ストップボタンの使用")
        '
        'OPX12
        '
        Me.OPX12.AutoSize = True
        Me.OPX12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX12.Location = New System.Drawing.Point(104, 15)
        Me.OPX12.Name = "OPX12"
        Me.OPX12.Size = New System.Drawing.Size(70, 19)
        Me.OPX12.TabIndex = 2
        Me.OPX12.TabStop = True
        Me.OPX12.Text = "不使用"
        Me.ToolTip1.SetToolTip(Me.OPX12, "ストップを使用しません。")
        Me.OPX12.UseVisualStyleBackColor = True
        '
        'OPX11
        '
        Me.OPX11.AutoSize = True
        Me.OPX11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX11.Location = New System.Drawing.Point(26, 15)
        Me.OPX11.Name = "OPX11"
        Me.OPX11.Size = New System.Drawing.Size(55, 19)
        Me.OPX11.TabIndex = 1
        Me.OPX11.TabStop = True
        Me.OPX11.Text = "使用"
        Me.ToolTip1.SetToolTip(Me.OPX11, "ストップを使用します。")
        Me.OPX11.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OPX22)
        Me.GroupBox3.Controls.Add(Me.OPX21)
        Me.GroupBox3.Location = New System.Drawing.Point(177, 470)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        '
        'OPX22
        '
        Me.OPX22.AutoSize = True
        Me.OPX22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX22.Location = New System.Drawing.Point(104, 15)
        Me.OPX22.Name = "OPX22"
        Me.OPX22.Size = New System.Drawing.Size(70, 19)
        Me.OPX22.TabIndex = 2
        Me.OPX22.TabStop = True
        Me.OPX22.Text = "不使用"
        Me.ToolTip1.SetToolTip(Me.OPX22, "サウンドを使用しません。")
        Me.OPX22.UseVisualStyleBackColor = True
        '
        'OPX21
        '
        Me.OPX21.AutoSize = True
        Me.OPX21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX21.Location = New System.Drawing.Point(26, 15)
        Me.OPX21.Name = "OPX21"
        Me.OPX21.Size = New System.Drawing.Size(55, 19)
        Me.OPX21.TabIndex = 1
        Me.OPX21.TabStop = True
        Me.OPX21.Text = "使用"
        Me.ToolTip1.SetToolTip(Me.OPX21, "サウンドを使用します。")
        Me.OPX21.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OPX32)
        Me.GroupBox4.Controls.Add(Me.OPX31)
        Me.GroupBox4.Location = New System.Drawing.Point(178, 308)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        '
        'OPX32
        '
        Me.OPX32.AutoSize = True
        Me.OPX32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX32.Location = New System.Drawing.Point(104, 15)
        Me.OPX32.Name = "OPX32"
        Me.OPX32.Size = New System.Drawing.Size(70, 19)
        Me.OPX32.TabIndex = 2
        Me.OPX32.TabStop = True
        Me.OPX32.Text = "不使用"
        Me.ToolTip1.SetToolTip(Me.OPX32, "マウスを使用しません。")
        Me.OPX32.UseVisualStyleBackColor = True
        '
        'OPX31
        '
        Me.OPX31.AutoSize = True
        Me.OPX31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX31.Location = New System.Drawing.Point(26, 15)
        Me.OPX31.Name = "OPX31"
        Me.OPX31.Size = New System.Drawing.Size(55, 19)
        Me.OPX31.TabIndex = 1
        Me.OPX31.TabStop = True
        Me.OPX31.Text = "使用"
        Me.ToolTip1.SetToolTip(Me.OPX31, "マウスを使用します。")
        Me.OPX31.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OPX42)
        Me.GroupBox5.Controls.Add(Me.OPX41)
        Me.GroupBox5.Location = New System.Drawing.Point(582, 254)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox5.TabIndex = 45
        Me.GroupBox5.TabStop = False
        '
        'OPX42
        '
        Me.OPX42.AutoSize = True
        Me.OPX42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX42.Location = New System.Drawing.Point(104, 15)
        Me.OPX42.Name = "OPX42"
        Me.OPX42.Size = New System.Drawing.Size(70, 19)
        Me.OPX42.TabIndex = 2
        Me.OPX42.TabStop = True
        Me.OPX42.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPX42, "当り画面を表示しません。")
        Me.OPX42.UseVisualStyleBackColor = True
        '
        'OPX41
        '
        Me.OPX41.AutoSize = True
        Me.OPX41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX41.Location = New System.Drawing.Point(26, 15)
        Me.OPX41.Name = "OPX41"
        Me.OPX41.Size = New System.Drawing.Size(55, 19)
        Me.OPX41.TabIndex = 1
        Me.OPX41.TabStop = True
        Me.OPX41.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPX41, "当り画面を表示します。")
        Me.OPX41.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.OPX52)
        Me.GroupBox6.Controls.Add(Me.OPX51)
        Me.GroupBox6.Location = New System.Drawing.Point(178, 362)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox6.TabIndex = 46
        Me.GroupBox6.TabStop = False
        '
        'OPX52
        '
        Me.OPX52.AutoSize = True
        Me.OPX52.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX52.Location = New System.Drawing.Point(104, 15)
        Me.OPX52.Name = "OPX52"
        Me.OPX52.Size = New System.Drawing.Size(70, 19)
        Me.OPX52.TabIndex = 2
        Me.OPX52.TabStop = True
        Me.OPX52.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPX52, "ハズレ画面を表示しません。")
        Me.OPX52.UseVisualStyleBackColor = True
        '
        'OPX51
        '
        Me.OPX51.AutoSize = True
        Me.OPX51.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX51.Location = New System.Drawing.Point(26, 15)
        Me.OPX51.Name = "OPX51"
        Me.OPX51.Size = New System.Drawing.Size(55, 19)
        Me.OPX51.TabIndex = 1
        Me.OPX51.TabStop = True
        Me.OPX51.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPX51, "ハズレ画面を表示します。")
        Me.OPX51.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.OPX62)
        Me.GroupBox7.Controls.Add(Me.OPX61)
        Me.GroupBox7.Location = New System.Drawing.Point(582, 308)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox7.TabIndex = 47
        Me.GroupBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox7, "本数がなくなった時の画面表示")
        '
        'OPX62
        '
        Me.OPX62.AutoSize = True
        Me.OPX62.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX62.Location = New System.Drawing.Point(104, 15)
        Me.OPX62.Name = "OPX62"
        Me.OPX62.Size = New System.Drawing.Size(70, 19)
        Me.OPX62.TabIndex = 2
        Me.OPX62.TabStop = True
        Me.OPX62.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPX62, "終了時はメッセージのダイアログになります。")
        Me.OPX62.UseVisualStyleBackColor = True
        '
        'OPX61
        '
        Me.OPX61.AutoSize = True
        Me.OPX61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX61.Location = New System.Drawing.Point(26, 15)
        Me.OPX61.Name = "OPX61"
        Me.OPX61.Size = New System.Drawing.Size(55, 19)
        Me.OPX61.TabIndex = 1
        Me.OPX61.TabStop = True
        Me.OPX61.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPX61, "終了時に終了画面を表示します。(テキスト表示時のみ)")
        Me.OPX61.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.OPX72)
        Me.GroupBox8.Controls.Add(Me.OPX71)
        Me.GroupBox8.Location = New System.Drawing.Point(178, 416)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(197, 40)
        Me.GroupBox8.TabIndex = 48
        Me.GroupBox8.TabStop = False
        '
        'OPX72
        '
        Me.OPX72.AutoSize = True
        Me.OPX72.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX72.Location = New System.Drawing.Point(104, 15)
        Me.OPX72.Name = "OPX72"
        Me.OPX72.Size = New System.Drawing.Size(70, 19)
        Me.OPX72.TabIndex = 2
        Me.OPX72.TabStop = True
        Me.OPX72.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPX72, "抽選中は残り本数の確認はできません。(メニューに戻って確認してください。)")
        Me.OPX72.UseVisualStyleBackColor = True
        '
        'OPX71
        '
        Me.OPX71.AutoSize = True
        Me.OPX71.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX71.Location = New System.Drawing.Point(26, 15)
        Me.OPX71.Name = "OPX71"
        Me.OPX71.Size = New System.Drawing.Size(55, 19)
        Me.OPX71.TabIndex = 1
        Me.OPX71.TabStop = True
        Me.OPX71.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPX71, "抽選中に当りおよび残り本数を確認できるようにします。")
        Me.OPX71.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.OPCK3)
        Me.GroupBox11.Controls.Add(Me.OPCK2)
        Me.GroupBox11.Controls.Add(Me.OPCK1)
        Me.GroupBox11.Location = New System.Drawing.Point(582, 362)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(369, 40)
        Me.GroupBox11.TabIndex = 51
        Me.GroupBox11.TabStop = False
        '
        'OPCK3
        '
        Me.OPCK3.AutoSize = True
        Me.OPCK3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPCK3.Location = New System.Drawing.Point(219, 15)
        Me.OPCK3.Name = "OPCK3"
        Me.OPCK3.Size = New System.Drawing.Size(74, 19)
        Me.OPCK3.TabIndex = 3
        Me.OPCK3.TabStop = True
        Me.OPCK3.Text = "キーのみ"
        Me.ToolTip1.SetToolTip(Me.OPCK3, "当り(ハズレ)画面からキーボートで復帰します。")
        Me.OPCK3.UseVisualStyleBackColor = True
        '
        'OPCK2
        '
        Me.OPCK2.AutoSize = True
        Me.OPCK2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPCK2.Location = New System.Drawing.Point(118, 15)
        Me.OPCK2.Name = "OPCK2"
        Me.OPCK2.Size = New System.Drawing.Size(71, 19)
        Me.OPCK2.TabIndex = 2
        Me.OPCK2.TabStop = True
        Me.OPCK2.Text = "右Click"
        Me.ToolTip1.SetToolTip(Me.OPCK2, "当り(ハズレ)画面から右クリックで復帰します。")
        Me.OPCK2.UseVisualStyleBackColor = True
        '
        'OPCK1
        '
        Me.OPCK1.AutoSize = True
        Me.OPCK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPCK1.Location = New System.Drawing.Point(26, 15)
        Me.OPCK1.Name = "OPCK1"
        Me.OPCK1.Size = New System.Drawing.Size(71, 19)
        Me.OPCK1.TabIndex = 1
        Me.OPCK1.TabStop = True
        Me.OPCK1.Text = "左Click"
        Me.ToolTip1.SetToolTip(Me.OPCK1, "当り(ハズレ)画面から左クリックで復帰します。")
        Me.OPCK1.UseVisualStyleBackColor = True
        '
        'CmdB
        '
        Me.CmdB.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdB.Location = New System.Drawing.Point(611, 183)
        Me.CmdB.Name = "CmdB"
        Me.CmdB.Size = New System.Drawing.Size(88, 25)
        Me.CmdB.TabIndex = 53
        Me.CmdB.TabStop = False
        Me.CmdB.Text = "詳細(&B)"
        Me.ToolTip1.SetToolTip(Me.CmdB, "特殊リーチの詳細設定です。")
        Me.CmdB.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(868, 535)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 54
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'OPX82
        '
        Me.OPX82.AutoSize = True
        Me.OPX82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX82.Location = New System.Drawing.Point(118, 15)
        Me.OPX82.Name = "OPX82"
        Me.OPX82.Size = New System.Drawing.Size(61, 19)
        Me.OPX82.TabIndex = 2
        Me.OPX82.TabStop = True
        Me.OPX82.Text = "しない"
        Me.ToolTip1.SetToolTip(Me.OPX82, "当り(ハズレ)画面から右クリックで復帰します。")
        Me.OPX82.UseVisualStyleBackColor = True
        '
        'OPX81
        '
        Me.OPX81.AutoSize = True
        Me.OPX81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX81.Location = New System.Drawing.Point(26, 15)
        Me.OPX81.Name = "OPX81"
        Me.OPX81.Size = New System.Drawing.Size(49, 19)
        Me.OPX81.TabIndex = 1
        Me.OPX81.TabStop = True
        Me.OPX81.Text = "する"
        Me.ToolTip1.SetToolTip(Me.OPX81, "抽選画面、当たり画面、メニューを最前面に表示します。")
        Me.OPX81.UseVisualStyleBackColor = True
        '
        'OPX92
        '
        Me.OPX92.AutoSize = True
        Me.OPX92.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX92.Location = New System.Drawing.Point(118, 15)
        Me.OPX92.Name = "OPX92"
        Me.OPX92.Size = New System.Drawing.Size(55, 19)
        Me.OPX92.TabIndex = 2
        Me.OPX92.TabStop = True
        Me.OPX92.Text = "拡張"
        Me.ToolTip1.SetToolTip(Me.OPX92, "動作に連動した背景")
        Me.OPX92.UseVisualStyleBackColor = True
        '
        'OPX91
        '
        Me.OPX91.AutoSize = True
        Me.OPX91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX91.Location = New System.Drawing.Point(26, 15)
        Me.OPX91.Name = "OPX91"
        Me.OPX91.Size = New System.Drawing.Size(55, 19)
        Me.OPX91.TabIndex = 1
        Me.OPX91.TabStop = True
        Me.OPX91.Text = "標準"
        Me.ToolTip1.SetToolTip(Me.OPX91, "標準の背景")
        Me.OPX91.UseVisualStyleBackColor = True
        '
        'LB16
        '
        Me.LB16.AutoSize = True
        Me.LB16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB16.Location = New System.Drawing.Point(420, 425)
        Me.LB16.Name = "LB16"
        Me.LB16.Size = New System.Drawing.Size(82, 15)
        Me.LB16.TabIndex = 55
        Me.LB16.Text = "最前面表示"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.OPX82)
        Me.GroupBox9.Controls.Add(Me.OPX81)
        Me.GroupBox9.Location = New System.Drawing.Point(579, 416)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(200, 40)
        Me.GroupBox9.TabIndex = 52
        Me.GroupBox9.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.OPX92)
        Me.GroupBox10.Controls.Add(Me.OPX91)
        Me.GroupBox10.Location = New System.Drawing.Point(579, 470)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 40)
        Me.GroupBox10.TabIndex = 53
        Me.GroupBox10.TabStop = False
        '
        'LB17
        '
        Me.LB17.AutoSize = True
        Me.LB17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB17.Location = New System.Drawing.Point(420, 483)
        Me.LB17.Name = "LB17"
        Me.LB17.Size = New System.Drawing.Size(37, 15)
        Me.LB17.TabIndex = 57
        Me.LB17.Text = "背景"
        '
        'LB18
        '
        Me.LB18.AutoSize = True
        Me.LB18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB18.Location = New System.Drawing.Point(21, 535)
        Me.LB18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB18.Name = "LB18"
        Me.LB18.Size = New System.Drawing.Size(67, 15)
        Me.LB18.TabIndex = 80
        Me.LB18.Text = "抽選表題"
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(176, 533)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(5)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(276, 22)
        Me.TXT1.TabIndex = 79
        '
        'S_rnd4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 574)
        Me.Controls.Add(Me.LB18)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.LB17)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.LB16)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdB)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LB26)
        Me.Controls.Add(Me.LB25)
        Me.Controls.Add(Me.NUN9)
        Me.Controls.Add(Me.NUN8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LB24)
        Me.Controls.Add(Me.LB23)
        Me.Controls.Add(Me.LB22)
        Me.Controls.Add(Me.LB21)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.LB09)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.LB08)
        Me.Controls.Add(Me.LB07)
        Me.Controls.Add(Me.LB06)
        Me.Controls.Add(Me.LB05)
        Me.Controls.Add(Me.NUN4)
        Me.Controls.Add(Me.NUN3)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.NUN2)
        Me.Controls.Add(Me.LB04)
        Me.Controls.Add(Me.LB03)
        Me.Controls.Add(Me.LB02)
        Me.Controls.Add(Me.LB01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd4"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－動作"
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB01 As System.Windows.Forms.Label
    Friend WithEvents LB02 As System.Windows.Forms.Label
    Friend WithEvents LB03 As System.Windows.Forms.Label
    Friend WithEvents LB04 As System.Windows.Forms.Label
    Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB05 As System.Windows.Forms.Label
    Friend WithEvents LB06 As System.Windows.Forms.Label
    Friend WithEvents LB07 As System.Windows.Forms.Label
    Friend WithEvents LB08 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB09 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents LB21 As System.Windows.Forms.Label
    Friend WithEvents LB22 As System.Windows.Forms.Label
    Friend WithEvents LB23 As System.Windows.Forms.Label
    Friend WithEvents LB24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OPGG2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPGG1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPGG4 As System.Windows.Forms.RadioButton
    Friend WithEvents OPGG3 As System.Windows.Forms.RadioButton
    Friend WithEvents NUN8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB25 As System.Windows.Forms.Label
    Friend WithEvents LB26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX12 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX11 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX22 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX21 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX32 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX31 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX42 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX41 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX52 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX51 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX62 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX61 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX72 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX71 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents OPCK3 As System.Windows.Forms.RadioButton
    Friend WithEvents OPCK2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPCK1 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdB As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LB16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX82 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX81 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX92 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX91 As System.Windows.Forms.RadioButton
    Friend WithEvents LB17 As System.Windows.Forms.Label
    Friend WithEvents LB18 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
End Class
