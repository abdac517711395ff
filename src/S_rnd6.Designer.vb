<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd6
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
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.Cmdvol = New System.Windows.Forms.Button()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.CmdS0 = New System.Windows.Forms.Button()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.CmdS3 = New System.Windows.Forms.Button()
        Me.CmdS2 = New System.Windows.Forms.Button()
        Me.CmdS5 = New System.Windows.Forms.Button()
        Me.CmdS4 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(21, 22)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(52, 15)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "動作音"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(21, 55)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(52, 15)
        Me.LB2.TabIndex = 1
        Me.LB2.Text = "停止音"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(21, 91)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(55, 15)
        Me.LB3.TabIndex = 2
        Me.LB3.Text = "リーチ音"
        '
        'LB4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(23, 124)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(58, 15)
        Me.LB4.TabIndex = 3
        Me.LB4.Text = "ハズレ音"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(23, 157)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(57, 15)
        Me.LB5.TabIndex = 4
        Me.LB5.Text = "小当音 "
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(23, 191)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(57, 15)
        Me.LB6.TabIndex = 5
        Me.LB6.Text = "大当音 "
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(22, 230)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(180, 15)
        Me.LB7.TabIndex = 6
        Me.LB7.Text = "サウンドはWAVを指定します。"
        '
        'CmdTst
        '
        Me.CmdTst.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTst.Location = New System.Drawing.Point(26, 269)
        Me.CmdTst.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(88, 25)
        Me.CmdTst.TabIndex = 36
        Me.CmdTst.Text = "テスト"
        Me.ToolTip1.SetToolTip(Me.CmdTst, "選択されいている音をテストします。(テスト中はストップボタンになります。)")
        Me.CmdTst.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(790, 269)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 60
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'Cmdvol
        '
        Me.Cmdvol.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmdvol.Location = New System.Drawing.Point(132, 269)
        Me.Cmdvol.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmdvol.Name = "Cmdvol"
        Me.Cmdvol.Size = New System.Drawing.Size(88, 25)
        Me.Cmdvol.TabIndex = 61
        Me.Cmdvol.Text = "ボリューム"
        Me.ToolTip1.SetToolTip(Me.Cmdvol, "サウンドのボリュームを設定します。")
        Me.Cmdvol.UseVisualStyleBackColor = True
        '
        'TXT4
        '
        Me.TXT4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT4.Location = New System.Drawing.Point(102, 154)
        Me.TXT4.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(670, 22)
        Me.TXT4.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.TXT4, "№2～16の当りサウンドです。")
        '
        'TXT3
        '
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(102, 121)
        Me.TXT3.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(670, 22)
        Me.TXT3.TabIndex = 65
        '
        'TXT2
        '
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(102, 88)
        Me.TXT2.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(670, 22)
        Me.TXT2.TabIndex = 64
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(102, 55)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(670, 22)
        Me.TXT1.TabIndex = 63
        '
        'TXT0
        '
        Me.TXT0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT0.Location = New System.Drawing.Point(102, 22)
        Me.TXT0.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(670, 22)
        Me.TXT0.TabIndex = 62
        '
        'TXT5
        '
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(102, 187)
        Me.TXT5.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(670, 22)
        Me.TXT5.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.TXT5, "№1の当りサウンドです。")
        '
        'CmdS0
        '
        Me.CmdS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS0.Location = New System.Drawing.Point(790, 20)
        Me.CmdS0.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS0.Name = "CmdS0"
        Me.CmdS0.Size = New System.Drawing.Size(88, 25)
        Me.CmdS0.TabIndex = 68
        Me.CmdS0.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS0, "動作音を参照します。")
        Me.CmdS0.UseVisualStyleBackColor = True
        '
        'CmdS1
        '
        Me.CmdS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS1.Location = New System.Drawing.Point(790, 53)
        Me.CmdS1.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(88, 25)
        Me.CmdS1.TabIndex = 69
        Me.CmdS1.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS1, "停止音を参照します。")
        Me.CmdS1.UseVisualStyleBackColor = True
        '
        'CmdS3
        '
        Me.CmdS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS3.Location = New System.Drawing.Point(790, 119)
        Me.CmdS3.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS3.Name = "CmdS3"
        Me.CmdS3.Size = New System.Drawing.Size(88, 25)
        Me.CmdS3.TabIndex = 71
        Me.CmdS3.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS3, "ハズレ音を参照します。")
        Me.CmdS3.UseVisualStyleBackColor = True
        '
        'CmdS2
        '
        Me.CmdS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS2.Location = New System.Drawing.Point(790, 86)
        Me.CmdS2.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS2.Name = "CmdS2"
        Me.CmdS2.Size = New System.Drawing.Size(88, 25)
        Me.CmdS2.TabIndex = 70
        Me.CmdS2.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS2, "リーチ音を参照します。")
        Me.CmdS2.UseVisualStyleBackColor = True
        '
        'CmdS5
        '
        Me.CmdS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS5.Location = New System.Drawing.Point(790, 185)
        Me.CmdS5.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS5.Name = "CmdS5"
        Me.CmdS5.Size = New System.Drawing.Size(88, 25)
        Me.CmdS5.TabIndex = 73
        Me.CmdS5.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS5, "大当音を参照します。")
        Me.CmdS5.UseVisualStyleBackColor = True
        '
        'CmdS4
        '
        Me.CmdS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS4.Location = New System.Drawing.Point(790, 153)
        Me.CmdS4.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdS4.Name = "CmdS4"
        Me.CmdS4.Size = New System.Drawing.Size(88, 25)
        Me.CmdS4.TabIndex = 72
        Me.CmdS4.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS4, "小当音を参照します。")
        Me.CmdS4.UseVisualStyleBackColor = True
        '
        'S_rnd6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(887, 304)
        Me.Controls.Add(Me.CmdS5)
        Me.Controls.Add(Me.CmdS4)
        Me.Controls.Add(Me.CmdS3)
        Me.Controls.Add(Me.CmdS2)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.CmdS0)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.TXT0)
        Me.Controls.Add(Me.Cmdvol)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd6"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－サウンド"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB4 As Label
    Friend WithEvents LB5 As Label
    Friend WithEvents LB6 As Label
    Friend WithEvents LB7 As Label
    Friend WithEvents CmdTst As Button
    Friend WithEvents CmdUpd As Button
    Friend WithEvents Cmdvol As Button
    Friend WithEvents TXT4 As TextBox
    Friend WithEvents TXT3 As TextBox
    Friend WithEvents TXT2 As TextBox
    Friend WithEvents TXT1 As TextBox
    Friend WithEvents TXT0 As TextBox
    Friend WithEvents TXT5 As TextBox
    Friend WithEvents CmdS0 As Button
    Friend WithEvents CmdS1 As Button
    Friend WithEvents CmdS3 As Button
    Friend WithEvents CmdS2 As Button
    Friend WithEvents CmdS5 As Button
    Friend WithEvents CmdS4 As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
