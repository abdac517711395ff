<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spc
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
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.LMSG4 = New System.Windows.Forms.Label()
        Me.LMSG2 = New System.Windows.Forms.Label()
        Me.LMSG3 = New System.Windows.Forms.Label()
        Me.gp6 = New System.Windows.Forms.GroupBox()
        Me.lbg3 = New System.Windows.Forms.Label()
        Me.lbg2 = New System.Windows.Forms.Label()
        Me.lbg1 = New System.Windows.Forms.Label()
        Me.Gp7 = New System.Windows.Forms.GroupBox()
        Me.lbg6 = New System.Windows.Forms.Label()
        Me.lbg5 = New System.Windows.Forms.Label()
        Me.lbg4 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gp6.SuspendLayout()
        Me.Gp7.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdEnd
        '
        Me.CmdEnd.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdEnd.Location = New System.Drawing.Point(1096, 12)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(60, 60)
        Me.CmdEnd.TabIndex = 230
        Me.CmdEnd.Text = "Ｘ"
        Me.CmdEnd.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(1004, 628)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 236
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Transparent
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(359, 251)
        Me.PIC1.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(480, 228)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 239
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.Location = New System.Drawing.Point(570, 310)
        Me.PIC2.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(480, 228)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 240
        Me.PIC2.TabStop = False
        Me.PIC2.Visible = False
        '
        'LMSG4
        '
        Me.LMSG4.AutoSize = True
        Me.LMSG4.BackColor = System.Drawing.Color.Transparent
        Me.LMSG4.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG4.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG4.Location = New System.Drawing.Point(23, 91)
        Me.LMSG4.Name = "LMSG4"
        Me.LMSG4.Size = New System.Drawing.Size(410, 29)
        Me.LMSG4.TabIndex = 243
        Me.LMSG4.Text = "背景の移動にドラムが連動します。"
        '
        'LMSG2
        '
        Me.LMSG2.AutoSize = True
        Me.LMSG2.BackColor = System.Drawing.Color.Transparent
        Me.LMSG2.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG2.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG2.Location = New System.Drawing.Point(23, 12)
        Me.LMSG2.Name = "LMSG2"
        Me.LMSG2.Size = New System.Drawing.Size(435, 29)
        Me.LMSG2.TabIndex = 242
        Me.LMSG2.Text = "サイズはマウスホイールで設定します。"
        '
        'LMSG3
        '
        Me.LMSG3.AutoSize = True
        Me.LMSG3.BackColor = System.Drawing.Color.Transparent
        Me.LMSG3.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LMSG3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LMSG3.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LMSG3.Location = New System.Drawing.Point(23, 52)
        Me.LMSG3.Name = "LMSG3"
        Me.LMSG3.Size = New System.Drawing.Size(401, 29)
        Me.LMSG3.TabIndex = 241
        Me.LMSG3.Text = "位置はドラック移動で設定します。"
        '
        'gp6
        '
        Me.gp6.BackColor = System.Drawing.Color.Transparent
        Me.gp6.Controls.Add(Me.lbg3)
        Me.gp6.Controls.Add(Me.lbg2)
        Me.gp6.Controls.Add(Me.lbg1)
        Me.gp6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gp6.Location = New System.Drawing.Point(270, 628)
        Me.gp6.Name = "gp6"
        Me.gp6.Size = New System.Drawing.Size(214, 50)
        Me.gp6.TabIndex = 248
        Me.gp6.TabStop = False
        Me.gp6.Text = "ドラム 位置・サイズ"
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
        'Gp7
        '
        Me.Gp7.BackColor = System.Drawing.Color.Transparent
        Me.Gp7.Controls.Add(Me.lbg6)
        Me.Gp7.Controls.Add(Me.lbg5)
        Me.Gp7.Controls.Add(Me.lbg4)
        Me.Gp7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gp7.Location = New System.Drawing.Point(559, 628)
        Me.Gp7.Name = "Gp7"
        Me.Gp7.Size = New System.Drawing.Size(214, 50)
        Me.Gp7.TabIndex = 249
        Me.Gp7.TabStop = False
        Me.Gp7.Text = "背景 位置・サイズ"
        '
        'lbg6
        '
        Me.lbg6.AutoSize = True
        Me.lbg6.Location = New System.Drawing.Point(134, 21)
        Me.lbg6.Name = "lbg6"
        Me.lbg6.Size = New System.Drawing.Size(71, 15)
        Me.lbg6.TabIndex = 237
        Me.lbg6.Text = "SIZE:****"
        '
        'lbg5
        '
        Me.lbg5.AutoSize = True
        Me.lbg5.Location = New System.Drawing.Point(77, 21)
        Me.lbg5.Name = "lbg5"
        Me.lbg5.Size = New System.Drawing.Size(51, 15)
        Me.lbg5.TabIndex = 236
        Me.lbg5.Text = "Y:****"
        '
        'lbg4
        '
        Me.lbg4.AutoSize = True
        Me.lbg4.Location = New System.Drawing.Point(20, 21)
        Me.lbg4.Name = "lbg4"
        Me.lbg4.Size = New System.Drawing.Size(51, 15)
        Me.lbg4.TabIndex = 235
        Me.lbg4.Text = "X:****"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(593, 60)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(58, 12)
        Me.LB1.TabIndex = 250
        Me.LB1.Text = "info1 ****"
        Me.LB1.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(832, 60)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(58, 12)
        Me.LB2.TabIndex = 251
        Me.LB2.Text = "info2 ****"
        Me.LB2.Visible = False
        '
        'S_spc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1198, 730)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.Gp7)
        Me.Controls.Add(Me.gp6)
        Me.Controls.Add(Me.LMSG4)
        Me.Controls.Add(Me.LMSG2)
        Me.Controls.Add(Me.LMSG3)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.PIC2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spc"
        Me.Text = "S_spc"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gp6.ResumeLayout(False)
        Me.gp6.PerformLayout()
        Me.Gp7.ResumeLayout(False)
        Me.Gp7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents LMSG4 As System.Windows.Forms.Label
    Friend WithEvents LMSG2 As System.Windows.Forms.Label
    Friend WithEvents LMSG3 As System.Windows.Forms.Label
    Friend WithEvents gp6 As System.Windows.Forms.GroupBox
    Friend WithEvents lbg3 As System.Windows.Forms.Label
    Friend WithEvents lbg2 As System.Windows.Forms.Label
    Friend WithEvents lbg1 As System.Windows.Forms.Label
    Friend WithEvents Gp7 As System.Windows.Forms.GroupBox
    Friend WithEvents lbg6 As System.Windows.Forms.Label
    Friend WithEvents lbg5 As System.Windows.Forms.Label
    Friend WithEvents lbg4 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
End Class
