<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_id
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
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(265, 213)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 27)
        Me.CmdUpd.TabIndex = 4
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'TXT5
        '
        Me.TXT5.BackColor = System.Drawing.SystemColors.Window
        Me.TXT5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(18, 132)
        Me.TXT5.Multiline = True
        Me.TXT5.Name = "TXT5"
        Me.TXT5.ReadOnly = True
        Me.TXT5.Size = New System.Drawing.Size(335, 57)
        Me.TXT5.TabIndex = 26
        Me.TXT5.TabStop = False
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(117, 12)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(93, 22)
        Me.TXT1.TabIndex = 1
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(20, 12)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(70, 15)
        Me.LB1.TabIndex = 23
        Me.LB1.Text = "ユーザーＩＤ"
        '
        'TXT2
        '
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(117, 51)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(236, 22)
        Me.TXT2.TabIndex = 38
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(20, 51)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(85, 15)
        Me.LB2.TabIndex = 39
        Me.LB2.Text = "メールアドレス"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(20, 86)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(67, 15)
        Me.LB3.TabIndex = 40
        Me.LB3.Text = "有効期限"
        '
        'TXT3
        '
        Me.TXT3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TXT3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT3.Enabled = False
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(117, 86)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(93, 22)
        Me.TXT3.TabIndex = 41
        Me.TXT3.TabStop = False
        Me.TXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BT1
        '
        Me.BT1.Location = New System.Drawing.Point(30, 220)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(75, 23)
        Me.BT1.TabIndex = 42
        Me.BT1.Text = "Button1"
        Me.BT1.UseVisualStyleBackColor = True
        Me.BT1.Visible = False
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(237, 17)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(56, 12)
        Me.LB7.TabIndex = 43
        Me.LB7.Text = "(お試し版)"
        Me.LB7.Visible = False
        '
        'S_id
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(365, 255)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.LB1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_id"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ユーザーＩＤ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents LB7 As System.Windows.Forms.Label
End Class
