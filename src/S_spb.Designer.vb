<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spb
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
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdGra = New System.Windows.Forms.Button()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.BT3 = New System.Windows.Forms.Button()
        Me.BT4 = New System.Windows.Forms.Button()
        Me.BT5 = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.LMSG2 = New System.Windows.Forms.Label()
        Me.LMSG3 = New System.Windows.Forms.Label()
        Me.LMSG4 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.gp1 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.gp2 = New System.Windows.Forms.GroupBox()
        Me.gp3 = New System.Windows.Forms.GroupBox()
        Me.OPD2 = New System.Windows.Forms.RadioButton()
        Me.OPD3 = New System.Windows.Forms.RadioButton()
        Me.OPD1 = New System.Windows.Forms.RadioButton()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.gp5 = New System.Windows.Forms.GroupBox()
        Me.gp6 = New System.Windows.Forms.GroupBox()
        Me.lbg3 = New System.Windows.Forms.Label()
        Me.lbg2 = New System.Windows.Forms.Label()
        Me.lbg1 = New System.Windows.Forms.Label()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gp1.SuspendLayout()
        Me.gp2.SuspendLayout()
        Me.gp3.SuspendLayout()
        Me.gp5.SuspendLayout()
        Me.gp6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(98, 248)
        Me.PIC1.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(480, 228)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 135
        Me.PIC1.TabStop = False
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(782, 453)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 150
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CmdGra
        '
        Me.CmdGra.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdGra.Location = New System.Drawing.Point(672, 453)
        Me.CmdGra.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdGra.Name = "CmdGra"
        Me.CmdGra.Size = New System.Drawing.Size(88, 25)
        Me.CmdGra.TabIndex = 235
        Me.CmdGra.Text = "画像(&G)"
        Me.ToolTip1.SetToolTip(Me.CmdGra, "背景・ドラム画像表示します。")
        Me.CmdGra.UseVisualStyleBackColor = True
        '
        'BT1
        '
        Me.BT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT1.Location = New System.Drawing.Point(16, 17)
        Me.BT1.Margin = New System.Windows.Forms.Padding(5)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(85, 25)
        Me.BT1.TabIndex = 242
        Me.BT1.Text = "自動サイズ"
        Me.ToolTip1.SetToolTip(Me.BT1, "ドラムサイズを自動設定します。")
        Me.BT1.UseVisualStyleBackColor = True
        '
        'BT2
        '
        Me.BT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT2.Location = New System.Drawing.Point(111, 17)
        Me.BT2.Margin = New System.Windows.Forms.Padding(5)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(85, 25)
        Me.BT2.TabIndex = 243
        Me.BT2.Text = "センター"
        Me.ToolTip1.SetToolTip(Me.BT2, "ドラムをセンターへ移動します。")
        Me.BT2.UseVisualStyleBackColor = True
        '
        'BT3
        '
        Me.BT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT3.Location = New System.Drawing.Point(19, 17)
        Me.BT3.Margin = New System.Windows.Forms.Padding(5)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(120, 25)
        Me.BT3.TabIndex = 244
        Me.BT3.Text = "1/2 透過"
        Me.ToolTip1.SetToolTip(Me.BT3, "左上1/2で透過にします。")
        Me.BT3.UseVisualStyleBackColor = True
        '
        'BT4
        '
        Me.BT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT4.Location = New System.Drawing.Point(144, 17)
        Me.BT4.Margin = New System.Windows.Forms.Padding(5)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(120, 25)
        Me.BT4.TabIndex = 246
        Me.BT4.Text = "1/3 透過"
        Me.ToolTip1.SetToolTip(Me.BT4, "左上1/3で透過にします。")
        Me.BT4.UseVisualStyleBackColor = True
        '
        'BT5
        '
        Me.BT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BT5.Location = New System.Drawing.Point(269, 17)
        Me.BT5.Margin = New System.Windows.Forms.Padding(5)
        Me.BT5.Name = "BT5"
        Me.BT5.Size = New System.Drawing.Size(120, 25)
        Me.BT5.TabIndex = 243
        Me.BT5.Text = "1/4 透過"
        Me.ToolTip1.SetToolTip(Me.BT5, "左上1/4で透過にします。")
        Me.BT5.UseVisualStyleBackColor = True
        '
        'CmdEnd
        '
        Me.CmdEnd.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(770, 12)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(60, 60)
        Me.CmdEnd.TabIndex = 229
        Me.CmdEnd.Text = "Ｘ"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'LMSG2
        '
        Me.LMSG2.AutoSize = True
        Me.LMSG2.BackColor = System.Drawing.Color.Transparent
        Me.LMSG2.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG2.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG2.Location = New System.Drawing.Point(12, 9)
        Me.LMSG2.Name = "LMSG2"
        Me.LMSG2.Size = New System.Drawing.Size(500, 29)
        Me.LMSG2.TabIndex = 232
        Me.LMSG2.Text = "ドラムサイズはマウスホイールで設定します。"
        '
        'LMSG3
        '
        Me.LMSG3.AutoSize = True
        Me.LMSG3.BackColor = System.Drawing.Color.Transparent
        Me.LMSG3.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG3.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG3.Location = New System.Drawing.Point(12, 49)
        Me.LMSG3.Name = "LMSG3"
        Me.LMSG3.Size = New System.Drawing.Size(466, 29)
        Me.LMSG3.TabIndex = 231
        Me.LMSG3.Text = "ドラム位置はドラック移動で設定します。"
        '
        'LMSG4
        '
        Me.LMSG4.AutoSize = True
        Me.LMSG4.BackColor = System.Drawing.Color.Transparent
        Me.LMSG4.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG4.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG4.Location = New System.Drawing.Point(12, 88)
        Me.LMSG4.Name = "LMSG4"
        Me.LMSG4.Size = New System.Drawing.Size(383, 29)
        Me.LMSG4.TabIndex = 233
        Me.LMSG4.Text = "赤枠がフォームサイズになります。"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(702, 160)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(64, 12)
        Me.LB1.TabIndex = 234
        Me.LB1.Text = "チェックラベル"
        Me.LB1.Visible = False
        '
        'gp1
        '
        Me.gp1.BackColor = System.Drawing.Color.Transparent
        Me.gp1.Controls.Add(Me.OPA2)
        Me.gp1.Controls.Add(Me.OPA1)
        Me.gp1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp1.Location = New System.Drawing.Point(740, 227)
        Me.gp1.Name = "gp1"
        Me.gp1.Size = New System.Drawing.Size(165, 50)
        Me.gp1.TabIndex = 236
        Me.gp1.TabStop = False
        Me.gp1.Text = "フォームサイズ"
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.Location = New System.Drawing.Point(88, 21)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.Size = New System.Drawing.Size(55, 19)
        Me.OPA2.TabIndex = 1
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "通常"
        Me.OPA2.UseVisualStyleBackColor = True
        '
        'OPA1
        '
        Me.OPA1.AutoSize = True
        Me.OPA1.Location = New System.Drawing.Point(16, 21)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.Size = New System.Drawing.Size(55, 19)
        Me.OPA1.TabIndex = 0
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "最大"
        Me.OPA1.UseVisualStyleBackColor = True
        '
        'gp2
        '
        Me.gp2.BackColor = System.Drawing.Color.Transparent
        Me.gp2.Controls.Add(Me.BT2)
        Me.gp2.Controls.Add(Me.BT1)
        Me.gp2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp2.Location = New System.Drawing.Point(975, 248)
        Me.gp2.Name = "gp2"
        Me.gp2.Size = New System.Drawing.Size(207, 50)
        Me.gp2.TabIndex = 237
        Me.gp2.TabStop = False
        Me.gp2.Text = "ドラムサイズ・位置"
        '
        'gp3
        '
        Me.gp3.BackColor = System.Drawing.Color.Transparent
        Me.gp3.Controls.Add(Me.OPD2)
        Me.gp3.Controls.Add(Me.OPD3)
        Me.gp3.Controls.Add(Me.OPD1)
        Me.gp3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp3.Location = New System.Drawing.Point(740, 388)
        Me.gp3.Name = "gp3"
        Me.gp3.Size = New System.Drawing.Size(227, 50)
        Me.gp3.TabIndex = 239
        Me.gp3.TabStop = False
        Me.gp3.Text = "背景透過"
        '
        'OPD2
        '
        Me.OPD2.AutoSize = True
        Me.OPD2.Location = New System.Drawing.Point(88, 21)
        Me.OPD2.Name = "OPD2"
        Me.OPD2.Size = New System.Drawing.Size(55, 19)
        Me.OPD2.TabIndex = 1
        Me.OPD2.TabStop = True
        Me.OPD2.Text = "背景"
        Me.OPD2.UseVisualStyleBackColor = True
        '
        'OPD3
        '
        Me.OPD3.AutoSize = True
        Me.OPD3.Location = New System.Drawing.Point(164, 21)
        Me.OPD3.Name = "OPD3"
        Me.OPD3.Size = New System.Drawing.Size(52, 19)
        Me.OPD3.TabIndex = 0
        Me.OPD3.TabStop = True
        Me.OPD3.Text = "全て"
        Me.OPD3.UseVisualStyleBackColor = True
        '
        'OPD1
        '
        Me.OPD1.AutoSize = True
        Me.OPD1.Location = New System.Drawing.Point(16, 21)
        Me.OPD1.Name = "OPD1"
        Me.OPD1.Size = New System.Drawing.Size(40, 19)
        Me.OPD1.TabIndex = 0
        Me.OPD1.TabStop = True
        Me.OPD1.Text = "無"
        Me.OPD1.UseVisualStyleBackColor = True
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Location = New System.Drawing.Point(532, 18)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(57, 12)
        Me.LB5.TabIndex = 242
        Me.LB5.Text = "LBCHECK"
        Me.LB5.Visible = False
        '
        'gp5
        '
        Me.gp5.Controls.Add(Me.BT5)
        Me.gp5.Controls.Add(Me.BT4)
        Me.gp5.Controls.Add(Me.BT3)
        Me.gp5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp5.Location = New System.Drawing.Point(888, 325)
        Me.gp5.Name = "gp5"
        Me.gp5.Size = New System.Drawing.Size(398, 50)
        Me.gp5.TabIndex = 246
        Me.gp5.TabStop = False
        Me.gp5.Text = "簡単設定"
        '
        'gp6
        '
        Me.gp6.BackColor = System.Drawing.Color.Transparent
        Me.gp6.Controls.Add(Me.lbg3)
        Me.gp6.Controls.Add(Me.lbg2)
        Me.gp6.Controls.Add(Me.lbg1)
        Me.gp6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp6.Location = New System.Drawing.Point(1008, 160)
        Me.gp6.Name = "gp6"
        Me.gp6.Size = New System.Drawing.Size(214, 50)
        Me.gp6.TabIndex = 247
        Me.gp6.TabStop = False
        Me.gp6.Text = "位置・サイズ"
        '
        'lbg3
        '
        Me.lbg3.AutoSize = True
        Me.lbg3.Location = New System.Drawing.Point(134, 21)
        Me.lbg3.Name = "lbg3"
        Me.lbg3.Size = New System.Drawing.Size(71, 15)
        Me.lbg3.TabIndex = 237
        Me.lbg3.Text = "SIZE:****"
        '
        'lbg2
        '
        Me.lbg2.AutoSize = True
        Me.lbg2.Location = New System.Drawing.Point(77, 21)
        Me.lbg2.Name = "lbg2"
        Me.lbg2.Size = New System.Drawing.Size(51, 15)
        Me.lbg2.TabIndex = 236
        Me.lbg2.Text = "Y:****"
        '
        'lbg1
        '
        Me.lbg1.AutoSize = True
        Me.lbg1.Location = New System.Drawing.Point(20, 21)
        Me.lbg1.Name = "lbg1"
        Me.lbg1.Size = New System.Drawing.Size(51, 15)
        Me.lbg1.TabIndex = 235
        Me.lbg1.Text = "X:****"
        '
        'S_spb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1333, 493)
        Me.Controls.Add(Me.gp6)
        Me.Controls.Add(Me.gp5)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.gp3)
        Me.Controls.Add(Me.gp2)
        Me.Controls.Add(Me.gp1)
        Me.Controls.Add(Me.CmdGra)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LMSG4)
        Me.Controls.Add(Me.LMSG2)
        Me.Controls.Add(Me.LMSG3)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－フォームサイズ・位置"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gp1.ResumeLayout(False)
        Me.gp1.PerformLayout()
        Me.gp2.ResumeLayout(False)
        Me.gp3.ResumeLayout(False)
        Me.gp3.PerformLayout()
        Me.gp5.ResumeLayout(False)
        Me.gp6.ResumeLayout(False)
        Me.gp6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PIC1 As PictureBox
    Friend WithEvents CmdUpd As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents CmdEnd As Button
    Friend WithEvents LMSG2 As Label
    Friend WithEvents LMSG3 As Label
    Friend WithEvents LMSG4 As Label
    Friend WithEvents LB1 As Label
    Friend WithEvents CmdGra As Button
    Friend WithEvents gp1 As GroupBox
    Friend WithEvents OPA2 As RadioButton
    Friend WithEvents OPA1 As RadioButton
    Friend WithEvents gp2 As GroupBox
    Friend WithEvents gp3 As GroupBox
    Friend WithEvents OPD2 As RadioButton
    Friend WithEvents OPD1 As RadioButton
    Friend WithEvents BT2 As Button
    Friend WithEvents BT1 As Button
    Friend WithEvents OPD3 As RadioButton
    Friend WithEvents LB5 As Label
    Friend WithEvents gp5 As GroupBox
    Friend WithEvents BT5 As Button
    Friend WithEvents BT4 As Button
    Friend WithEvents BT3 As Button
    Friend WithEvents gp6 As GroupBox
    Friend WithEvents lbg1 As Label
    Friend WithEvents lbg2 As Label
    Friend WithEvents lbg3 As Label
End Class
