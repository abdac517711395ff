<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spc_gam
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
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC0 = New System.Windows.Forms.PictureBox()
        Me.LL0 = New System.Windows.Forms.Label()
        Me.LL1 = New System.Windows.Forms.Label()
        Me.LL3 = New System.Windows.Forms.Label()
        Me.LL2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB23 = New System.Windows.Forms.Label()
        Me.LB34 = New System.Windows.Forms.Label()
        Me.LB22 = New System.Windows.Forms.Label()
        Me.LB21 = New System.Windows.Forms.Label()
        Me.PIC99 = New System.Windows.Forms.PictureBox()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.CmdClr1 = New System.Windows.Forms.Button()
        Me.CmdClr2 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.BkGamCk1 = New System.Windows.Forms.Button()
        Me.BkGamCk2 = New System.Windows.Forms.Button()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PIC99, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.Color.Transparent
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC3.Location = New System.Drawing.Point(757, 34)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(240, 240)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 50
        Me.PIC3.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.Color.Transparent
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC2.Location = New System.Drawing.Point(511, 34)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(240, 240)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 49
        Me.PIC2.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Transparent
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(265, 34)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(240, 240)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 48
        Me.PIC1.TabStop = False
        '
        'PIC0
        '
        Me.PIC0.BackColor = System.Drawing.Color.Transparent
        Me.PIC0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC0.Location = New System.Drawing.Point(19, 34)
        Me.PIC0.Name = "PIC0"
        Me.PIC0.Size = New System.Drawing.Size(240, 240)
        Me.PIC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC0.TabIndex = 47
        Me.PIC0.TabStop = False
        '
        'LL0
        '
        Me.LL0.AutoSize = True
        Me.LL0.Location = New System.Drawing.Point(121, 9)
        Me.LL0.Name = "LL0"
        Me.LL0.Size = New System.Drawing.Size(29, 12)
        Me.LL0.TabIndex = 52
        Me.LL0.Text = "待機"
        '
        'LL1
        '
        Me.LL1.AutoSize = True
        Me.LL1.Location = New System.Drawing.Point(364, 9)
        Me.LL1.Name = "LL1"
        Me.LL1.Size = New System.Drawing.Size(29, 12)
        Me.LL1.TabIndex = 53
        Me.LL1.Text = "動作"
        '
        'LL3
        '
        Me.LL3.AutoSize = True
        Me.LL3.Location = New System.Drawing.Point(858, 9)
        Me.LL3.Name = "LL3"
        Me.LL3.Size = New System.Drawing.Size(29, 12)
        Me.LL3.TabIndex = 55
        Me.LL3.Text = "アタリ"
        '
        'LL2
        '
        Me.LL2.AutoSize = True
        Me.LL2.Location = New System.Drawing.Point(612, 9)
        Me.LL2.Name = "LL2"
        Me.LL2.Size = New System.Drawing.Size(31, 12)
        Me.LL2.TabIndex = 54
        Me.LL2.Text = "リーチ"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB23)
        Me.GroupBox1.Controls.Add(Me.LB34)
        Me.GroupBox1.Controls.Add(Me.LB22)
        Me.GroupBox1.Controls.Add(Me.LB21)
        Me.GroupBox1.Controls.Add(Me.PIC99)
        Me.GroupBox1.Controls.Add(Me.LB13)
        Me.GroupBox1.Controls.Add(Me.LB12)
        Me.GroupBox1.Controls.Add(Me.LB10)
        Me.GroupBox1.Controls.Add(Me.LB11)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(19, 289)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 153)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "画像データ"
        '
        'LB23
        '
        Me.LB23.AutoSize = True
        Me.LB23.Location = New System.Drawing.Point(652, 112)
        Me.LB23.Name = "LB23"
        Me.LB23.Size = New System.Drawing.Size(230, 15)
        Me.LB23.TabIndex = 43
        Me.LB23.Text = "ホイール(センター)クリック :全画面表示"
        Me.LB23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB34
        '
        Me.LB34.AutoSize = True
        Me.LB34.Location = New System.Drawing.Point(16, 117)
        Me.LB34.Name = "LB34"
        Me.LB34.Size = New System.Drawing.Size(72, 15)
        Me.LB34.TabIndex = 35
        Me.LB34.Text = "画像サイズ"
        '
        'LB22
        '
        Me.LB22.AutoSize = True
        Me.LB22.Location = New System.Drawing.Point(652, 85)
        Me.LB22.Name = "LB22"
        Me.LB22.Size = New System.Drawing.Size(224, 15)
        Me.LB22.TabIndex = 34
        Me.LB22.Text = "右クリック : 画像の選択と情報表示　"
        Me.LB22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB21
        '
        Me.LB21.AutoSize = True
        Me.LB21.Location = New System.Drawing.Point(652, 60)
        Me.LB21.Name = "LB21"
        Me.LB21.Size = New System.Drawing.Size(187, 15)
        Me.LB21.TabIndex = 33
        Me.LB21.Text = "左クリック : 画像ファイルの選択"
        Me.LB21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PIC99
        '
        Me.PIC99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC99.Location = New System.Drawing.Point(362, 18)
        Me.PIC99.Name = "PIC99"
        Me.PIC99.Size = New System.Drawing.Size(160, 160)
        Me.PIC99.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PIC99.TabIndex = 32
        Me.PIC99.TabStop = False
        Me.PIC99.Visible = False
        '
        'LB13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Location = New System.Drawing.Point(117, 117)
        Me.LB13.Name = "LB13"
        Me.LB13.Size = New System.Drawing.Size(78, 15)
        Me.LB13.TabIndex = 4
        Me.LB13.Text = "***×****"
        '
        'LB12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Location = New System.Drawing.Point(16, 90)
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
        Me.LB11.Location = New System.Drawing.Point(16, 60)
        Me.LB11.Name = "LB11"
        Me.LB11.Size = New System.Drawing.Size(69, 15)
        Me.LB11.TabIndex = 0
        Me.LB11.Text = "ファイル名 "
        '
        'CmdClr1
        '
        Me.CmdClr1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr1.Location = New System.Drawing.Point(27, 458)
        Me.CmdClr1.Name = "CmdClr1"
        Me.CmdClr1.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr1.TabIndex = 74
        Me.CmdClr1.Text = "選択ｸﾘｱ(&E)"
        Me.CmdClr1.UseVisualStyleBackColor = True
        '
        'CmdClr2
        '
        Me.CmdClr2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr2.Location = New System.Drawing.Point(128, 458)
        Me.CmdClr2.Name = "CmdClr2"
        Me.CmdClr2.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr2.TabIndex = 72
        Me.CmdClr2.Text = "全ｸﾘｱ(&C)"
        Me.CmdClr2.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(917, 458)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 73
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(474, 470)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(25, 12)
        Me.LB1.TabIndex = 75
        Me.LB1.Text = "LB1"
        Me.LB1.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(710, 471)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(25, 12)
        Me.LB2.TabIndex = 76
        Me.LB2.Text = "LB2"
        Me.LB2.Visible = False
        '
        'BkGamCk1
        '
        Me.BkGamCk1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BkGamCk1.Location = New System.Drawing.Point(234, 458)
        Me.BkGamCk1.Name = "BkGamCk1"
        Me.BkGamCk1.Size = New System.Drawing.Size(88, 25)
        Me.BkGamCk1.TabIndex = 77
        Me.BkGamCk1.Text = "チェック1"
        Me.BkGamCk1.UseVisualStyleBackColor = True
        Me.BkGamCk1.Visible = False
        '
        'BkGamCk2
        '
        Me.BkGamCk2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BkGamCk2.Location = New System.Drawing.Point(328, 458)
        Me.BkGamCk2.Name = "BkGamCk2"
        Me.BkGamCk2.Size = New System.Drawing.Size(88, 25)
        Me.BkGamCk2.TabIndex = 78
        Me.BkGamCk2.Text = "チェック2"
        Me.BkGamCk2.UseVisualStyleBackColor = True
        Me.BkGamCk2.Visible = False
        '
        'S_spc_gam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 495)
        Me.Controls.Add(Me.BkGamCk2)
        Me.Controls.Add(Me.BkGamCk1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CmdClr1)
        Me.Controls.Add(Me.CmdClr2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.PIC0)
        Me.Controls.Add(Me.LL0)
        Me.Controls.Add(Me.LL1)
        Me.Controls.Add(Me.LL3)
        Me.Controls.Add(Me.LL2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spc_gam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "背景(拡張)"
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PIC99, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC0 As System.Windows.Forms.PictureBox
    Friend WithEvents LL1 As System.Windows.Forms.Label
    Friend WithEvents LL3 As System.Windows.Forms.Label
    Friend WithEvents LL2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB23 As System.Windows.Forms.Label
    Friend WithEvents LB34 As System.Windows.Forms.Label
    Friend WithEvents LB22 As System.Windows.Forms.Label
    Friend WithEvents LB21 As System.Windows.Forms.Label
    Friend WithEvents PIC99 As System.Windows.Forms.PictureBox
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents CmdClr1 As System.Windows.Forms.Button
    Friend WithEvents CmdClr2 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents LL0 As System.Windows.Forms.Label
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents BkGamCk1 As System.Windows.Forms.Button
    Friend WithEvents BkGamCk2 As System.Windows.Forms.Button
End Class
