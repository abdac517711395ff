<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd1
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
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.CmdNew = New System.Windows.Forms.Button()
        Me.CmdCL = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.TxtO1 = New System.Windows.Forms.TextBox()
        Me.TxtO2 = New System.Windows.Forms.TextBox()
        Me.TxtO3 = New System.Windows.Forms.TextBox()
        Me.Txtk0 = New System.Windows.Forms.TextBox()
        Me.Txtk1 = New System.Windows.Forms.TextBox()
        Me.Txtk2 = New System.Windows.Forms.TextBox()
        Me.Txtk3 = New System.Windows.Forms.TextBox()
        Me.Txtk7 = New System.Windows.Forms.TextBox()
        Me.Txtk6 = New System.Windows.Forms.TextBox()
        Me.Txtk5 = New System.Windows.Forms.TextBox()
        Me.Txtk4 = New System.Windows.Forms.TextBox()
        Me.Txta7 = New System.Windows.Forms.TextBox()
        Me.Txta6 = New System.Windows.Forms.TextBox()
        Me.Txta5 = New System.Windows.Forms.TextBox()
        Me.Txta4 = New System.Windows.Forms.TextBox()
        Me.Txta3 = New System.Windows.Forms.TextBox()
        Me.Txta2 = New System.Windows.Forms.TextBox()
        Me.Txta1 = New System.Windows.Forms.TextBox()
        Me.Txta0 = New System.Windows.Forms.TextBox()
        Me.TOTAL = New System.Windows.Forms.TextBox()
        Me.ZANZAN = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 18)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(67, 15)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "合計本数"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(191, 19)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(61, 15)
        Me.LB2.TabIndex = 1
        Me.LB2.Text = "残り本数"
        '
        'LB4
        '
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(122, 58)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(62, 15)
        Me.LB4.TabIndex = 3
        Me.LB4.Text = "既当数"
        Me.LB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB3
        '
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(47, 58)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(88, 15)
        Me.LB3.TabIndex = 2
        Me.LB3.Text = "本数"
        Me.LB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB5
        '
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(187, 58)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(74, 15)
        Me.LB5.TabIndex = 4
        Me.LB5.Text = "確率"
        Me.LB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "№1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "№2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 15)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "№4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "№3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(11, 269)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "№8"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(12, 243)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 15)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "№7"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(11, 218)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 15)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "№6"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 193)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 15)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "№5"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(7, 294)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(43, 15)
        Me.LB7.TabIndex = 24
        Me.LB7.Text = "ハズレ"
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(267, 85)
        Me.CK1.Name = "CK1"
        Me.CK1.Size = New System.Drawing.Size(173, 19)
        Me.CK1.TabIndex = 25
        Me.CK1.Text = "既に出た当りの数の変更"
        Me.ToolTip1.SetToolTip(Me.CK1, "既当数の入力ロックを解除します。")
        Me.CK1.UseVisualStyleBackColor = True
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(289, 118)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(53, 15)
        Me.LB6.TabIndex = 26
        Me.LB6.Text = "(しない)"
        '
        'CmdNew
        '
        Me.CmdNew.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdNew.Location = New System.Drawing.Point(414, 218)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(88, 25)
        Me.CmdNew.TabIndex = 27
        Me.CmdNew.Text = "新規(&N)"
        Me.ToolTip1.SetToolTip(Me.CmdNew, "すべてクリアします。")
        Me.CmdNew.UseVisualStyleBackColor = True
        '
        'CmdCL
        '
        Me.CmdCL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdCL.Location = New System.Drawing.Point(414, 253)
        Me.CmdCL.Name = "CmdCL"
        Me.CmdCL.Size = New System.Drawing.Size(88, 25)
        Me.CmdCL.TabIndex = 28
        Me.CmdCL.Text = "クリア(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdCL, "既当数をクリアします。")
        Me.CmdCL.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(414, 288)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 29
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'TxtS7
        '
        Me.TxtS7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS7.Location = New System.Drawing.Point(58, 262)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.Size = New System.Drawing.Size(60, 22)
        Me.TxtS7.TabIndex = 37
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS6
        '
        Me.TxtS6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS6.Location = New System.Drawing.Point(58, 237)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.Size = New System.Drawing.Size(60, 22)
        Me.TxtS6.TabIndex = 36
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS5
        '
        Me.TxtS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS5.Location = New System.Drawing.Point(58, 212)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.Size = New System.Drawing.Size(60, 22)
        Me.TxtS5.TabIndex = 35
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS4
        '
        Me.TxtS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS4.Location = New System.Drawing.Point(58, 187)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.Size = New System.Drawing.Size(60, 22)
        Me.TxtS4.TabIndex = 34
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS3
        '
        Me.TxtS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS3.Location = New System.Drawing.Point(58, 161)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.Size = New System.Drawing.Size(60, 22)
        Me.TxtS3.TabIndex = 33
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS2
        '
        Me.TxtS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS2.Location = New System.Drawing.Point(58, 136)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.Size = New System.Drawing.Size(60, 22)
        Me.TxtS2.TabIndex = 32
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS1
        '
        Me.TxtS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS1.Location = New System.Drawing.Point(58, 111)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.Size = New System.Drawing.Size(60, 22)
        Me.TxtS1.TabIndex = 31
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS0
        '
        Me.TxtS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtS0.Location = New System.Drawing.Point(58, 85)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.Size = New System.Drawing.Size(60, 22)
        Me.TxtS0.TabIndex = 30
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO1
        '
        Me.TxtO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtO1.Location = New System.Drawing.Point(58, 291)
        Me.TxtO1.Name = "TxtO1"
        Me.TxtO1.Size = New System.Drawing.Size(60, 22)
        Me.TxtO1.TabIndex = 46
        Me.TxtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO2
        '
        Me.TxtO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtO2.Location = New System.Drawing.Point(124, 291)
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.Size = New System.Drawing.Size(60, 22)
        Me.TxtO2.TabIndex = 47
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO3
        '
        Me.TxtO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtO3.Location = New System.Drawing.Point(190, 291)
        Me.TxtO3.Name = "TxtO3"
        Me.TxtO3.Size = New System.Drawing.Size(62, 22)
        Me.TxtO3.TabIndex = 48
        Me.TxtO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk0
        '
        Me.Txtk0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk0.Location = New System.Drawing.Point(190, 85)
        Me.Txtk0.Name = "Txtk0"
        Me.Txtk0.Size = New System.Drawing.Size(62, 22)
        Me.Txtk0.TabIndex = 49
        Me.Txtk0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk1
        '
        Me.Txtk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk1.Location = New System.Drawing.Point(190, 111)
        Me.Txtk1.Name = "Txtk1"
        Me.Txtk1.Size = New System.Drawing.Size(62, 22)
        Me.Txtk1.TabIndex = 50
        Me.Txtk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk2
        '
        Me.Txtk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk2.Location = New System.Drawing.Point(190, 136)
        Me.Txtk2.Name = "Txtk2"
        Me.Txtk2.Size = New System.Drawing.Size(62, 22)
        Me.Txtk2.TabIndex = 51
        Me.Txtk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk3
        '
        Me.Txtk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk3.Location = New System.Drawing.Point(190, 161)
        Me.Txtk3.Name = "Txtk3"
        Me.Txtk3.Size = New System.Drawing.Size(62, 22)
        Me.Txtk3.TabIndex = 52
        Me.Txtk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk7
        '
        Me.Txtk7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk7.Location = New System.Drawing.Point(190, 263)
        Me.Txtk7.Name = "Txtk7"
        Me.Txtk7.Size = New System.Drawing.Size(62, 22)
        Me.Txtk7.TabIndex = 56
        Me.Txtk7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk6
        '
        Me.Txtk6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk6.Location = New System.Drawing.Point(190, 238)
        Me.Txtk6.Name = "Txtk6"
        Me.Txtk6.Size = New System.Drawing.Size(62, 22)
        Me.Txtk6.TabIndex = 55
        Me.Txtk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk5
        '
        Me.Txtk5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk5.Location = New System.Drawing.Point(190, 213)
        Me.Txtk5.Name = "Txtk5"
        Me.Txtk5.Size = New System.Drawing.Size(62, 22)
        Me.Txtk5.TabIndex = 54
        Me.Txtk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk4
        '
        Me.Txtk4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txtk4.Location = New System.Drawing.Point(190, 187)
        Me.Txtk4.Name = "Txtk4"
        Me.Txtk4.Size = New System.Drawing.Size(62, 22)
        Me.Txtk4.TabIndex = 53
        Me.Txtk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta7
        '
        Me.Txta7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta7.Location = New System.Drawing.Point(124, 263)
        Me.Txta7.Name = "Txta7"
        Me.Txta7.Size = New System.Drawing.Size(60, 22)
        Me.Txta7.TabIndex = 72
        Me.Txta7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta6
        '
        Me.Txta6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta6.Location = New System.Drawing.Point(124, 238)
        Me.Txta6.Name = "Txta6"
        Me.Txta6.Size = New System.Drawing.Size(60, 22)
        Me.Txta6.TabIndex = 71
        Me.Txta6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta5
        '
        Me.Txta5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta5.Location = New System.Drawing.Point(124, 213)
        Me.Txta5.Name = "Txta5"
        Me.Txta5.Size = New System.Drawing.Size(60, 22)
        Me.Txta5.TabIndex = 70
        Me.Txta5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta4
        '
        Me.Txta4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta4.Location = New System.Drawing.Point(124, 187)
        Me.Txta4.Name = "Txta4"
        Me.Txta4.Size = New System.Drawing.Size(60, 22)
        Me.Txta4.TabIndex = 69
        Me.Txta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta3
        '
        Me.Txta3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta3.Location = New System.Drawing.Point(124, 161)
        Me.Txta3.Name = "Txta3"
        Me.Txta3.Size = New System.Drawing.Size(60, 22)
        Me.Txta3.TabIndex = 68
        Me.Txta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta2
        '
        Me.Txta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta2.Location = New System.Drawing.Point(124, 136)
        Me.Txta2.Name = "Txta2"
        Me.Txta2.Size = New System.Drawing.Size(60, 22)
        Me.Txta2.TabIndex = 67
        Me.Txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta1
        '
        Me.Txta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta1.Location = New System.Drawing.Point(124, 111)
        Me.Txta1.Name = "Txta1"
        Me.Txta1.Size = New System.Drawing.Size(60, 22)
        Me.Txta1.TabIndex = 66
        Me.Txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta0
        '
        Me.Txta0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Txta0.Location = New System.Drawing.Point(124, 85)
        Me.Txta0.Name = "Txta0"
        Me.Txta0.Size = New System.Drawing.Size(60, 22)
        Me.Txta0.TabIndex = 65
        Me.Txta0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TOTAL
        '
        Me.TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TOTAL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TOTAL.Location = New System.Drawing.Point(104, 16)
        Me.TOTAL.Name = "TOTAL"
        Me.TOTAL.Size = New System.Drawing.Size(70, 22)
        Me.TOTAL.TabIndex = 0
        Me.TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ZANZAN
        '
        Me.ZANZAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZANZAN.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZANZAN.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ZANZAN.Location = New System.Drawing.Point(267, 16)
        Me.ZANZAN.Name = "ZANZAN"
        Me.ZANZAN.ReadOnly = True
        Me.ZANZAN.Size = New System.Drawing.Size(70, 22)
        Me.ZANZAN.TabIndex = 82
        Me.ZANZAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'S_rnd1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 329)
        Me.Controls.Add(Me.ZANZAN)
        Me.Controls.Add(Me.TOTAL)
        Me.Controls.Add(Me.Txta7)
        Me.Controls.Add(Me.Txta6)
        Me.Controls.Add(Me.Txta5)
        Me.Controls.Add(Me.Txta4)
        Me.Controls.Add(Me.Txta3)
        Me.Controls.Add(Me.Txta2)
        Me.Controls.Add(Me.Txta1)
        Me.Controls.Add(Me.Txta0)
        Me.Controls.Add(Me.Txtk7)
        Me.Controls.Add(Me.Txtk6)
        Me.Controls.Add(Me.Txtk5)
        Me.Controls.Add(Me.Txtk4)
        Me.Controls.Add(Me.Txtk3)
        Me.Controls.Add(Me.Txtk2)
        Me.Controls.Add(Me.Txtk1)
        Me.Controls.Add(Me.Txtk0)
        Me.Controls.Add(Me.TxtO3)
        Me.Controls.Add(Me.TxtO2)
        Me.Controls.Add(Me.TxtO1)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.TxtS1)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdCL)
        Me.Controls.Add(Me.CmdNew)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－本数設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents LB4 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB5 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents LB7 As Label
    Friend WithEvents CK1 As CheckBox
    Friend WithEvents LB6 As Label
    Friend WithEvents CmdNew As Button
    Friend WithEvents CmdCL As Button
    Friend WithEvents CmdUpd As Button
    Friend WithEvents TxtS7 As TextBox
    Friend WithEvents TxtS6 As TextBox
    Friend WithEvents TxtS5 As TextBox
    Friend WithEvents TxtS4 As TextBox
    Friend WithEvents TxtS3 As TextBox
    Friend WithEvents TxtS2 As TextBox
    Friend WithEvents TxtS1 As TextBox
    Friend WithEvents TxtS0 As TextBox
    Friend WithEvents TxtO1 As TextBox
    Friend WithEvents TxtO2 As TextBox
    Friend WithEvents TxtO3 As TextBox
    Friend WithEvents Txtk0 As TextBox
    Friend WithEvents Txtk1 As TextBox
    Friend WithEvents Txtk2 As TextBox
    Friend WithEvents Txtk3 As TextBox
    Friend WithEvents Txtk7 As TextBox
    Friend WithEvents Txtk6 As TextBox
    Friend WithEvents Txtk5 As TextBox
    Friend WithEvents Txtk4 As TextBox
    Friend WithEvents Txta7 As TextBox
    Friend WithEvents Txta6 As TextBox
    Friend WithEvents Txta5 As TextBox
    Friend WithEvents Txta4 As TextBox
    Friend WithEvents Txta3 As TextBox
    Friend WithEvents Txta2 As TextBox
    Friend WithEvents Txta1 As TextBox
    Friend WithEvents Txta0 As TextBox
    Friend WithEvents TOTAL As TextBox
    Friend WithEvents ZANZAN As TextBox
    Friend WithEvents ToolTip1 As ToolTip
End Class
