<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spa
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
        Me.LB04 = New System.Windows.Forms.Label()
        Me.LB03 = New System.Windows.Forms.Label()
        Me.LB02 = New System.Windows.Forms.Label()
        Me.CmdA = New System.Windows.Forms.Button()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.NUN3 = New System.Windows.Forms.NumericUpDown()
        Me.NUN2 = New System.Windows.Forms.NumericUpDown()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.LB01 = New System.Windows.Forms.Label()
        Me.LB21 = New System.Windows.Forms.Label()
        Me.LB24 = New System.Windows.Forms.Label()
        Me.LB23 = New System.Windows.Forms.Label()
        Me.LB22 = New System.Windows.Forms.Label()
        Me.NUN6 = New System.Windows.Forms.NumericUpDown()
        Me.NUN5 = New System.Windows.Forms.NumericUpDown()
        Me.NUN4 = New System.Windows.Forms.NumericUpDown()
        Me.CmdS = New System.Windows.Forms.Button()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdTst2 = New System.Windows.Forms.Button()
        Me.NUN7 = New System.Windows.Forms.NumericUpDown()
        Me.NUN8 = New System.Windows.Forms.NumericUpDown()
        Me.NUN9 = New System.Windows.Forms.NumericUpDown()
        Me.LB05 = New System.Windows.Forms.Label()
        Me.LB06 = New System.Windows.Forms.Label()
        Me.LB07 = New System.Windows.Forms.Label()
        Me.LB25 = New System.Windows.Forms.Label()
        Me.LB26 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB04
        '
        Me.LB04.AutoSize = True
        Me.LB04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB04.Location = New System.Drawing.Point(12, 129)
        Me.LB04.Name = "LB04"
        Me.LB04.Size = New System.Drawing.Size(55, 15)
        Me.LB04.TabIndex = 46
        Me.LB04.Text = "右ドラム"
        '
        'LB03
        '
        Me.LB03.AutoSize = True
        Me.LB03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB03.Location = New System.Drawing.Point(12, 94)
        Me.LB03.Name = "LB03"
        Me.LB03.Size = New System.Drawing.Size(78, 15)
        Me.LB03.TabIndex = 45
        Me.LB03.Text = "中+右ドラム"
        '
        'LB02
        '
        Me.LB02.AutoSize = True
        Me.LB02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB02.Location = New System.Drawing.Point(11, 52)
        Me.LB02.Name = "LB02"
        Me.LB02.Size = New System.Drawing.Size(101, 15)
        Me.LB02.TabIndex = 44
        Me.LB02.Text = "左+中+右ドラム"
        '
        'CmdA
        '
        Me.CmdA.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdA.Location = New System.Drawing.Point(14, 295)
        Me.CmdA.Name = "CmdA"
        Me.CmdA.Size = New System.Drawing.Size(88, 25)
        Me.CmdA.TabIndex = 43
        Me.CmdA.TabStop = False
        Me.CmdA.Text = "自動(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdA, "回転間隔を自動で設定します。")
        Me.CmdA.UseVisualStyleBackColor = True
        '
        'LB11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB11.Location = New System.Drawing.Point(169, 19)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(125, 15)
        Me.LB11.TabIndex = 42
        Me.LB11.Text = "小さいほど早くなる。"
        '
        'NUN3
        '
        Me.NUN3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN3.Location = New System.Drawing.Point(171, 130)
        Me.NUN3.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN3.Name = "NUN3"
        Me.NUN3.Size = New System.Drawing.Size(40, 22)
        Me.NUN3.TabIndex = 2
        Me.NUN3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN3, "1ドラム動作時の回転間隔です。")
        Me.NUN3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN2
        '
        Me.NUN2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN2.Location = New System.Drawing.Point(171, 90)
        Me.NUN2.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN2.Name = "NUN2"
        Me.NUN2.Size = New System.Drawing.Size(40, 22)
        Me.NUN2.TabIndex = 1
        Me.NUN2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN2, "2ドラム動作時の回転間隔です。")
        Me.NUN2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(172, 50)
        Me.NUN1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 0
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN1, "3ドラム動作時の回転間隔です。")
        Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LB01
        '
        Me.LB01.AutoSize = True
        Me.LB01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB01.Location = New System.Drawing.Point(12, 19)
        Me.LB01.Name = "LB01"
        Me.LB01.Size = New System.Drawing.Size(67, 15)
        Me.LB01.TabIndex = 41
        Me.LB01.Text = "回転間隔"
        '
        'LB21
        '
        Me.LB21.AutoSize = True
        Me.LB21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB21.Location = New System.Drawing.Point(405, 19)
        Me.LB21.Name = "LB21"
        Me.LB21.Size = New System.Drawing.Size(83, 15)
        Me.LB21.TabIndex = 47
        Me.LB21.Text = "トップスピード"
        '
        'LB24
        '
        Me.LB24.AutoSize = True
        Me.LB24.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB24.Location = New System.Drawing.Point(406, 132)
        Me.LB24.Name = "LB24"
        Me.LB24.Size = New System.Drawing.Size(55, 15)
        Me.LB24.TabIndex = 53
        Me.LB24.Text = "右ドラム"
        '
        'LB23
        '
        Me.LB23.AutoSize = True
        Me.LB23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB23.Location = New System.Drawing.Point(406, 92)
        Me.LB23.Name = "LB23"
        Me.LB23.Size = New System.Drawing.Size(55, 15)
        Me.LB23.TabIndex = 52
        Me.LB23.Text = "中ドラム"
        '
        'LB22
        '
        Me.LB22.AutoSize = True
        Me.LB22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB22.Location = New System.Drawing.Point(405, 55)
        Me.LB22.Name = "LB22"
        Me.LB22.Size = New System.Drawing.Size(55, 15)
        Me.LB22.TabIndex = 51
        Me.LB22.Text = "左ドラム"
        '
        'NUN6
        '
        Me.NUN6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN6.Location = New System.Drawing.Point(538, 130)
        Me.NUN6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN6.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN6.Name = "NUN6"
        Me.NUN6.Size = New System.Drawing.Size(52, 22)
        Me.NUN6.TabIndex = 5
        Me.NUN6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN6, "右ドラムのトップスピードを設定します。")
        Me.NUN6.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NUN5
        '
        Me.NUN5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN5.Location = New System.Drawing.Point(538, 92)
        Me.NUN5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN5.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN5.Name = "NUN5"
        Me.NUN5.Size = New System.Drawing.Size(52, 22)
        Me.NUN5.TabIndex = 4
        Me.NUN5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN5, "中ドラムのトップスピードを設定します。")
        Me.NUN5.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'NUN4
        '
        Me.NUN4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN4.Location = New System.Drawing.Point(538, 55)
        Me.NUN4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUN4.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN4.Name = "NUN4"
        Me.NUN4.Size = New System.Drawing.Size(52, 22)
        Me.NUN4.TabIndex = 3
        Me.NUN4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN4, "左ドラムのトップスピードを設定します。")
        Me.NUN4.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'CmdS
        '
        Me.CmdS.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS.Location = New System.Drawing.Point(554, 295)
        Me.CmdS.Name = "CmdS"
        Me.CmdS.Size = New System.Drawing.Size(88, 25)
        Me.CmdS.TabIndex = 54
        Me.CmdS.TabStop = False
        Me.CmdS.Text = "初期値(&S)"
        Me.ToolTip1.SetToolTip(Me.CmdS, "設定を初期値にします。")
        Me.CmdS.UseVisualStyleBackColor = True
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB12.Location = New System.Drawing.Point(234, 52)
        Me.LB12.Name = "LB12"
        Me.LB12.Size = New System.Drawing.Size(103, 15)
        Me.LB12.TabIndex = 55
        Me.LB12.Text = "(3ドラム動作時)"
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB13.Location = New System.Drawing.Point(234, 92)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(103, 15)
        Me.LB13.TabIndex = 56
        Me.LB13.Text = "(2ドラム動作時)"
        '
        'LB14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB14.Location = New System.Drawing.Point(234, 132)
        Me.LB14.Name = "LB14"
        Me.LB14.Size = New System.Drawing.Size(103, 15)
        Me.LB14.TabIndex = 57
        Me.LB14.Text = "(1ドラム動作時)"
        '
        'CmdTst
        '
        Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst.Location = New System.Drawing.Point(206, 295)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst.TabIndex = 58
        Me.CmdTst.TabStop = False
        Me.CmdTst.Text = "テスト2(&E)"
        Me.ToolTip1.SetToolTip(Me.CmdTst, "設定をテストします。")
        Me.CmdTst.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(650, 295)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 151
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB4
        '
        Me.LB4.BackColor = System.Drawing.Color.White
        Me.LB4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(605, 53)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(80, 22)
        Me.LB4.TabIndex = 152
        Me.LB4.Text = "Label9"
        Me.LB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB5
        '
        Me.LB5.BackColor = System.Drawing.Color.White
        Me.LB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(605, 90)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(80, 22)
        Me.LB5.TabIndex = 153
        Me.LB5.Text = "Label9"
        Me.LB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB6
        '
        Me.LB6.BackColor = System.Drawing.Color.White
        Me.LB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(605, 130)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(80, 22)
        Me.LB6.TabIndex = 154
        Me.LB6.Text = "Label9"
        Me.LB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdTst2
        '
        Me.CmdTst2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst2.Location = New System.Drawing.Point(112, 295)
        Me.CmdTst2.Name = "CmdTst2"
        Me.CmdTst2.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst2.TabIndex = 155
        Me.CmdTst2.TabStop = False
        Me.CmdTst2.Text = "テスト1(&T)"
        Me.ToolTip1.SetToolTip(Me.CmdTst2, "設定をテストします。")
        Me.CmdTst2.UseVisualStyleBackColor = True
        '
        'NUN7
        '
        Me.NUN7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN7.Location = New System.Drawing.Point(171, 213)
        Me.NUN7.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN7.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN7.Name = "NUN7"
        Me.NUN7.Size = New System.Drawing.Size(52, 22)
        Me.NUN7.TabIndex = 6
        Me.NUN7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN7, "スタート時の加速を設定します。")
        Me.NUN7.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUN8
        '
        Me.NUN8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN8.Location = New System.Drawing.Point(171, 250)
        Me.NUN8.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUN8.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN8.Name = "NUN8"
        Me.NUN8.Size = New System.Drawing.Size(52, 22)
        Me.NUN8.TabIndex = 7
        Me.NUN8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN8, "停止時の減速を設定します。")
        Me.NUN8.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NUN9
        '
        Me.NUN9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN9.Location = New System.Drawing.Point(538, 215)
        Me.NUN9.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN9.Name = "NUN9"
        Me.NUN9.Size = New System.Drawing.Size(52, 22)
        Me.NUN9.TabIndex = 160
        Me.NUN9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUN9, "ドラムの動作間隔を設定します。小さいほど次のドラムがすぐ動く。")
        Me.NUN9.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LB05
        '
        Me.LB05.AutoSize = True
        Me.LB05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB05.Location = New System.Drawing.Point(12, 182)
        Me.LB05.Name = "LB05"
        Me.LB05.Size = New System.Drawing.Size(75, 15)
        Me.LB05.TabIndex = 156
        Me.LB05.Text = "加速・減速"
        '
        'LB06
        '
        Me.LB06.AutoSize = True
        Me.LB06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB06.Location = New System.Drawing.Point(14, 215)
        Me.LB06.Name = "LB06"
        Me.LB06.Size = New System.Drawing.Size(37, 15)
        Me.LB06.TabIndex = 157
        Me.LB06.Text = "加速"
        '
        'LB07
        '
        Me.LB07.AutoSize = True
        Me.LB07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB07.Location = New System.Drawing.Point(14, 252)
        Me.LB07.Name = "LB07"
        Me.LB07.Size = New System.Drawing.Size(37, 15)
        Me.LB07.TabIndex = 158
        Me.LB07.Text = "減速"
        '
        'LB25
        '
        Me.LB25.AutoSize = True
        Me.LB25.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB25.Location = New System.Drawing.Point(406, 182)
        Me.LB25.Name = "LB25"
        Me.LB25.Size = New System.Drawing.Size(100, 15)
        Me.LB25.TabIndex = 159
        Me.LB25.Text = "ドラム動作間隔"
        '
        'LB26
        '
        Me.LB26.AutoSize = True
        Me.LB26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB26.Location = New System.Drawing.Point(406, 215)
        Me.LB26.Name = "LB26"
        Me.LB26.Size = New System.Drawing.Size(52, 15)
        Me.LB26.TabIndex = 161
        Me.LB26.Text = "動作数"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(535, 21)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(53, 15)
        Me.LB3.TabIndex = 162
        Me.LB3.Text = "**以上"
        '
        'S_spa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(746, 329)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.NUN9)
        Me.Controls.Add(Me.LB26)
        Me.Controls.Add(Me.LB25)
        Me.Controls.Add(Me.NUN8)
        Me.Controls.Add(Me.NUN7)
        Me.Controls.Add(Me.LB07)
        Me.Controls.Add(Me.LB06)
        Me.Controls.Add(Me.LB05)
        Me.Controls.Add(Me.CmdTst2)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.CmdS)
        Me.Controls.Add(Me.LB24)
        Me.Controls.Add(Me.LB23)
        Me.Controls.Add(Me.LB22)
        Me.Controls.Add(Me.NUN6)
        Me.Controls.Add(Me.NUN5)
        Me.Controls.Add(Me.NUN4)
        Me.Controls.Add(Me.LB21)
        Me.Controls.Add(Me.LB04)
        Me.Controls.Add(Me.LB03)
        Me.Controls.Add(Me.LB02)
        Me.Controls.Add(Me.CmdA)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.NUN3)
        Me.Controls.Add(Me.NUN2)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.LB01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spa"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－ドラムスピード"
        CType(Me.NUN3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUN9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LB04 As System.Windows.Forms.Label
    Friend WithEvents LB03 As System.Windows.Forms.Label
    Friend WithEvents LB02 As System.Windows.Forms.Label
    Friend WithEvents CmdA As System.Windows.Forms.Button
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents NUN3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB01 As System.Windows.Forms.Label
    Friend WithEvents LB21 As System.Windows.Forms.Label
    Friend WithEvents LB24 As System.Windows.Forms.Label
    Friend WithEvents LB23 As System.Windows.Forms.Label
    Friend WithEvents LB22 As System.Windows.Forms.Label
    Friend WithEvents NUN6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUN4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdS As System.Windows.Forms.Button
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents CmdTst As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CmdTst2 As Button
    Friend WithEvents LB05 As Label
    Friend WithEvents LB06 As Label
    Friend WithEvents LB07 As Label
    Friend WithEvents NUN7 As NumericUpDown
    Friend WithEvents NUN8 As NumericUpDown
    Friend WithEvents LB25 As Label
    Friend WithEvents NUN9 As NumericUpDown
    Friend WithEvents LB26 As Label
    Friend WithEvents LB3 As Label
End Class
