<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class S_sp7
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LB01 = New System.Windows.Forms.Label()
        Me.LB02 = New System.Windows.Forms.Label()
        Me.LB04 = New System.Windows.Forms.Label()
        Me.LB03 = New System.Windows.Forms.Label()
        Me.LB08 = New System.Windows.Forms.Label()
        Me.LB07 = New System.Windows.Forms.Label()
        Me.LB06 = New System.Windows.Forms.Label()
        Me.LB05 = New System.Windows.Forms.Label()
        Me.LB09 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.NUM0 = New System.Windows.Forms.NumericUpDown()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.NUM4 = New System.Windows.Forms.NumericUpDown()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.NUMEX = New System.Windows.Forms.NumericUpDown()
        Me.NUM5 = New System.Windows.Forms.NumericUpDown()
        Me.NUM9 = New System.Windows.Forms.NumericUpDown()
        Me.NUM8 = New System.Windows.Forms.NumericUpDown()
        Me.NUM7 = New System.Windows.Forms.NumericUpDown()
        Me.NUM6 = New System.Windows.Forms.NumericUpDown()
        Me.CmdInit = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB0 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.NUM0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB01
        '
        Me.LB01.AutoSize = True
        Me.LB01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB01.Location = New System.Drawing.Point(22, 40)
        Me.LB01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB01.Name = "LB01"
        Me.LB01.Size = New System.Drawing.Size(227, 15)
        Me.LB01.TabIndex = 16
        Me.LB01.Text = "１.当り通過後、バックして当り(当り用)"
        '
        'LB02
        '
        Me.LB02.AutoSize = True
        Me.LB02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB02.Location = New System.Drawing.Point(22, 70)
        Me.LB02.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB02.Name = "LB02"
        Me.LB02.Size = New System.Drawing.Size(292, 15)
        Me.LB02.TabIndex = 17
        Me.LB02.Text = "２.当り停止しそうになって、１ドラム進む(ハズレ用)"
        '
        'LB04
        '
        Me.LB04.AutoSize = True
        Me.LB04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB04.Location = New System.Drawing.Point(22, 130)
        Me.LB04.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB04.Name = "LB04"
        Me.LB04.Size = New System.Drawing.Size(194, 15)
        Me.LB04.TabIndex = 19
        Me.LB04.Text = "４.逆方向に高速回転後に停止"
        '
        'LB03
        '
        Me.LB03.AutoSize = True
        Me.LB03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB03.Location = New System.Drawing.Point(22, 100)
        Me.LB03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB03.Name = "LB03"
        Me.LB03.Size = New System.Drawing.Size(194, 15)
        Me.LB03.TabIndex = 18
        Me.LB03.Text = "３.順方向に高速回転後に停止"
        '
        'LB08
        '
        Me.LB08.AutoSize = True
        Me.LB08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB08.Location = New System.Drawing.Point(22, 250)
        Me.LB08.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB08.Name = "LB08"
        Me.LB08.Size = New System.Drawing.Size(218, 15)
        Me.LB08.TabIndex = 23
        Me.LB08.Text = "８.指定した当り№以下のリーチカット"
        '
        'LB07
        '
        Me.LB07.AutoSize = True
        Me.LB07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB07.Location = New System.Drawing.Point(22, 220)
        Me.LB07.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB07.Name = "LB07"
        Me.LB07.Size = New System.Drawing.Size(352, 15)
        Me.LB07.TabIndex = 22
        Me.LB07.Text = "７.３ドラム目に１、２ドラムをスロー回転して合わせる(当り用)"
        '
        'LB06
        '
        Me.LB06.AutoSize = True
        Me.LB06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB06.Location = New System.Drawing.Point(22, 190)
        Me.LB06.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB06.Name = "LB06"
        Me.LB06.Size = New System.Drawing.Size(288, 15)
        Me.LB06.TabIndex = 21
        Me.LB06.Text = "６.３ドラム同時にランクアップ(末等以外の当り用)"
        '
        'LB05
        '
        Me.LB05.AutoSize = True
        Me.LB05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB05.Location = New System.Drawing.Point(22, 160)
        Me.LB05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB05.Name = "LB05"
        Me.LB05.Size = New System.Drawing.Size(291, 15)
        Me.LB05.TabIndex = 20
        Me.LB05.Text = "５.順方向、逆方向に交互に高速回転後に停止"
        '
        'LB09
        '
        Me.LB09.AutoSize = True
        Me.LB09.Location = New System.Drawing.Point(535, 15)
        Me.LB09.Name = "LB09"
        Me.LB09.Size = New System.Drawing.Size(73, 12)
        Me.LB09.TabIndex = 24
        Me.LB09.Text = "当り時配分％"
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Location = New System.Drawing.Point(674, 15)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(82, 12)
        Me.LB10.TabIndex = 25
        Me.LB10.Text = "ハズレ時配分％"
        '
        'NUM0
        '
        Me.NUM0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM0.Location = New System.Drawing.Point(537, 38)
        Me.NUM0.Name = "NUM0"
        Me.NUM0.Size = New System.Drawing.Size(47, 22)
        Me.NUM0.TabIndex = 49
        Me.NUM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM0, "各リーチの当り時の配分率を設定します。")
        '
        'NUM1
        '
        Me.NUM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM1.Location = New System.Drawing.Point(537, 98)
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(47, 22)
        Me.NUM1.TabIndex = 50
        Me.NUM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM1, "各リーチの当り時の配分率を設定します。")
        '
        'NUM2
        '
        Me.NUM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM2.Location = New System.Drawing.Point(537, 128)
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(47, 22)
        Me.NUM2.TabIndex = 51
        Me.NUM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM2, "各リーチの当り時の配分率を設定します。")
        '
        'NUM4
        '
        Me.NUM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM4.Location = New System.Drawing.Point(537, 188)
        Me.NUM4.Name = "NUM4"
        Me.NUM4.Size = New System.Drawing.Size(47, 22)
        Me.NUM4.TabIndex = 53
        Me.NUM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM4, "各リーチの当り時の配分率を設定します。")
        '
        'NUM3
        '
        Me.NUM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM3.Location = New System.Drawing.Point(537, 158)
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(47, 22)
        Me.NUM3.TabIndex = 52
        Me.NUM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM3, "各リーチの当り時の配分率を設定します。")
        '
        'NUMEX
        '
        Me.NUMEX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUMEX.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUMEX.Location = New System.Drawing.Point(537, 248)
        Me.NUMEX.Maximum = New Decimal(New Integer() {17, 0, 0, 0})
        Me.NUMEX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUMEX.Name = "NUMEX"
        Me.NUMEX.Size = New System.Drawing.Size(47, 22)
        Me.NUMEX.TabIndex = 55
        Me.NUMEX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUMEX, "リーチカットを指定します。")
        Me.NUMEX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUM5
        '
        Me.NUM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM5.Location = New System.Drawing.Point(537, 218)
        Me.NUM5.Name = "NUM5"
        Me.NUM5.Size = New System.Drawing.Size(47, 22)
        Me.NUM5.TabIndex = 54
        Me.NUM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM5, "各リーチの当り時の配分率を設定します。")
        '
        'NUM9
        '
        Me.NUM9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM9.Location = New System.Drawing.Point(676, 158)
        Me.NUM9.Name = "NUM9"
        Me.NUM9.Size = New System.Drawing.Size(47, 22)
        Me.NUM9.TabIndex = 59
        Me.NUM9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM9, "各リーチのハズレ時の配分率を設定します。")
        '
        'NUM8
        '
        Me.NUM8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM8.Location = New System.Drawing.Point(676, 128)
        Me.NUM8.Name = "NUM8"
        Me.NUM8.Size = New System.Drawing.Size(47, 22)
        Me.NUM8.TabIndex = 58
        Me.NUM8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM8, "各リーチのハズレ時の配分率を設定します。")
        '
        'NUM7
        '
        Me.NUM7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM7.Location = New System.Drawing.Point(676, 98)
        Me.NUM7.Name = "NUM7"
        Me.NUM7.Size = New System.Drawing.Size(47, 22)
        Me.NUM7.TabIndex = 57
        Me.NUM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM7, "各リーチのハズレ時の配分率を設定します。")
        '
        'NUM6
        '
        Me.NUM6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUM6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM6.Location = New System.Drawing.Point(676, 68)
        Me.NUM6.Name = "NUM6"
        Me.NUM6.Size = New System.Drawing.Size(47, 22)
        Me.NUM6.TabIndex = 56
        Me.NUM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM6, "各リーチのハズレ時の配分率を設定します。")
        '
        'CmdInit
        '
        Me.CmdInit.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdInit.Location = New System.Drawing.Point(24, 285)
        Me.CmdInit.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdInit.Name = "CmdInit"
        Me.CmdInit.Size = New System.Drawing.Size(88, 25)
        Me.CmdInit.TabIndex = 145
        Me.CmdInit.Text = "初期値(&K)"
        Me.ToolTip1.SetToolTip(Me.CmdInit, "設定を初期値に戻します。")
        Me.CmdInit.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(710, 285)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 144
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB0
        '
        Me.LB0.AutoSize = True
        Me.LB0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB0.Location = New System.Drawing.Point(607, 40)
        Me.LB0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB0.Name = "LB0"
        Me.LB0.Size = New System.Drawing.Size(50, 15)
        Me.LB0.TabIndex = 146
        Me.LB0.Text = "**.**%"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(607, 100)
        Me.LB1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(50, 15)
        Me.LB1.TabIndex = 147
        Me.LB1.Text = "**.**%"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(607, 130)
        Me.LB2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(50, 15)
        Me.LB2.TabIndex = 148
        Me.LB2.Text = "**.**%"
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(607, 190)
        Me.LB4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(50, 15)
        Me.LB4.TabIndex = 150
        Me.LB4.Text = "**.**%"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(607, 160)
        Me.LB3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(50, 15)
        Me.LB3.TabIndex = 149
        Me.LB3.Text = "**.**%"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(607, 220)
        Me.LB5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(50, 15)
        Me.LB5.TabIndex = 151
        Me.LB5.Text = "**.**%"
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB9.Location = New System.Drawing.Point(748, 160)
        Me.LB9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB9.Name = "LB9"
        Me.LB9.Size = New System.Drawing.Size(50, 15)
        Me.LB9.TabIndex = 155
        Me.LB9.Text = "**.**%"
        '
        'LB8
        '
        Me.LB8.AutoSize = True
        Me.LB8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(748, 130)
        Me.LB8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(50, 15)
        Me.LB8.TabIndex = 154
        Me.LB8.Text = "**.**%"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(748, 100)
        Me.LB7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(50, 15)
        Me.LB7.TabIndex = 153
        Me.LB7.Text = "**.**%"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(748, 70)
        Me.LB6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(50, 15)
        Me.LB6.TabIndex = 152
        Me.LB6.Text = "**.**%"
        '
        'S_sp7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 323)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB0)
        Me.Controls.Add(Me.CmdInit)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.NUM9)
        Me.Controls.Add(Me.NUM8)
        Me.Controls.Add(Me.NUM7)
        Me.Controls.Add(Me.NUM6)
        Me.Controls.Add(Me.NUMEX)
        Me.Controls.Add(Me.NUM5)
        Me.Controls.Add(Me.NUM4)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.NUM0)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.LB09)
        Me.Controls.Add(Me.LB08)
        Me.Controls.Add(Me.LB07)
        Me.Controls.Add(Me.LB06)
        Me.Controls.Add(Me.LB05)
        Me.Controls.Add(Me.LB04)
        Me.Controls.Add(Me.LB03)
        Me.Controls.Add(Me.LB02)
        Me.Controls.Add(Me.LB01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp7"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－動作－リーチ配分"
        CType(Me.NUM0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB01 As Label
    Friend WithEvents LB02 As Label
    Friend WithEvents LB04 As Label
    Friend WithEvents LB03 As Label
    Friend WithEvents LB08 As Label
    Friend WithEvents LB07 As Label
    Friend WithEvents LB06 As Label
    Friend WithEvents LB05 As Label
    Friend WithEvents LB09 As Label
    Friend WithEvents LB10 As Label
    Friend WithEvents NUM0 As NumericUpDown
    Friend WithEvents NUM1 As NumericUpDown
    Friend WithEvents NUM2 As NumericUpDown
    Friend WithEvents NUM4 As NumericUpDown
    Friend WithEvents NUM3 As NumericUpDown
    Friend WithEvents NUMEX As NumericUpDown
    Friend WithEvents NUM5 As NumericUpDown
    Friend WithEvents NUM9 As NumericUpDown
    Friend WithEvents NUM8 As NumericUpDown
    Friend WithEvents NUM7 As NumericUpDown
    Friend WithEvents NUM6 As NumericUpDown
    Friend WithEvents CmdInit As Button
    Friend WithEvents CmdUpd As Button
    Friend WithEvents LB0 As Label
    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents LB4 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB5 As Label
    Friend WithEvents LB9 As Label
    Friend WithEvents LB8 As Label
    Friend WithEvents LB7 As Label
    Friend WithEvents LB6 As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
