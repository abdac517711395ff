<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr8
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.LB01 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OPC3 = New System.Windows.Forms.RadioButton()
        Me.OPC2 = New System.Windows.Forms.RadioButton()
        Me.OPC1 = New System.Windows.Forms.RadioButton()
        Me.LB03 = New System.Windows.Forms.Label()
        Me.LB05 = New System.Windows.Forms.Label()
        Me.CmdTf = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.LB061 = New System.Windows.Forms.Label()
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.LB06 = New System.Windows.Forms.Label()
        Me.LB07 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OPB2 = New System.Windows.Forms.RadioButton()
        Me.OPB1 = New System.Windows.Forms.RadioButton()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.LB09 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OPA2)
        Me.GroupBox2.Controls.Add(Me.OPA1)
        Me.GroupBox2.Location = New System.Drawing.Point(149, 13)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(191, 40)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.Location = New System.Drawing.Point(106, 15)
        Me.OPA2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.Size = New System.Drawing.Size(61, 19)
        Me.OPA2.TabIndex = 1
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "しない"
        Me.OPA2.UseVisualStyleBackColor = True
        '
        'OPA1
        '
        Me.OPA1.AutoSize = True
        Me.OPA1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA1.Location = New System.Drawing.Point(25, 15)
        Me.OPA1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.Size = New System.Drawing.Size(49, 19)
        Me.OPA1.TabIndex = 0
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "する"
        Me.OPA1.UseVisualStyleBackColor = True
        '
        'LB01
        '
        Me.LB01.AutoSize = True
        Me.LB01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB01.Location = New System.Drawing.Point(24, 29)
        Me.LB01.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB01.Name = "LB01"
        Me.LB01.Size = New System.Drawing.Size(80, 15)
        Me.LB01.TabIndex = 146
        Me.LB01.Text = "リモート処理"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OPC3)
        Me.GroupBox3.Controls.Add(Me.OPC2)
        Me.GroupBox3.Controls.Add(Me.OPC1)
        Me.GroupBox3.Location = New System.Drawing.Point(150, 106)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(290, 40)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        '
        'OPC3
        '
        Me.OPC3.AutoSize = True
        Me.OPC3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPC3.Location = New System.Drawing.Point(192, 15)
        Me.OPC3.Margin = New System.Windows.Forms.Padding(4)
        Me.OPC3.Name = "OPC3"
        Me.OPC3.Size = New System.Drawing.Size(40, 19)
        Me.OPC3.TabIndex = 2
        Me.OPC3.TabStop = True
        Me.OPC3.Text = "小"
        Me.OPC3.UseVisualStyleBackColor = True
        '
        'OPC2
        '
        Me.OPC2.AutoSize = True
        Me.OPC2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPC2.Location = New System.Drawing.Point(106, 15)
        Me.OPC2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPC2.Name = "OPC2"
        Me.OPC2.Size = New System.Drawing.Size(40, 19)
        Me.OPC2.TabIndex = 1
        Me.OPC2.TabStop = True
        Me.OPC2.Text = "中"
        Me.OPC2.UseVisualStyleBackColor = True
        '
        'OPC1
        '
        Me.OPC1.AutoSize = True
        Me.OPC1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPC1.Location = New System.Drawing.Point(25, 15)
        Me.OPC1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPC1.Name = "OPC1"
        Me.OPC1.Size = New System.Drawing.Size(40, 19)
        Me.OPC1.TabIndex = 0
        Me.OPC1.TabStop = True
        Me.OPC1.Text = "大"
        Me.OPC1.UseVisualStyleBackColor = True
        '
        'LB03
        '
        Me.LB03.AutoSize = True
        Me.LB03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB03.Location = New System.Drawing.Point(25, 122)
        Me.LB03.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB03.Name = "LB03"
        Me.LB03.Size = New System.Drawing.Size(42, 15)
        Me.LB03.TabIndex = 150
        Me.LB03.Text = "サイズ"
        '
        'LB05
        '
        Me.LB05.AutoSize = True
        Me.LB05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB05.Location = New System.Drawing.Point(25, 284)
        Me.LB05.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB05.Name = "LB05"
        Me.LB05.Size = New System.Drawing.Size(49, 15)
        Me.LB05.TabIndex = 152
        Me.LB05.Text = "フォント"
        '
        'CmdTf
        '
        Me.CmdTf.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdTf.Location = New System.Drawing.Point(150, 284)
        Me.CmdTf.Name = "CmdTf"
        Me.CmdTf.Size = New System.Drawing.Size(88, 25)
        Me.CmdTf.TabIndex = 6
        Me.CmdTf.Text = "設定(&S)"
        Me.CmdTf.UseVisualStyleBackColor = True
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(143, 328)
        Me.LB1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(198, 48)
        Me.LB1.TabIndex = 189
        Me.LB1.Text = "SAMPLE"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(573, 351)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 7
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'LB061
        '
        Me.LB061.AutoSize = True
        Me.LB061.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB061.Location = New System.Drawing.Point(222, 165)
        Me.LB061.Name = "LB061"
        Me.LB061.Size = New System.Drawing.Size(221, 15)
        Me.LB061.TabIndex = 195
        Me.LB061.Text = "テキストの表示から動作までの時間。"
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(149, 163)
        Me.NUN1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 3
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN1.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'LB06
        '
        Me.LB06.AutoSize = True
        Me.LB06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB06.Location = New System.Drawing.Point(24, 165)
        Me.LB06.Name = "LB06"
        Me.LB06.Size = New System.Drawing.Size(92, 15)
        Me.LB06.TabIndex = 194
        Me.LB06.Text = "静止時間(秒)"
        '
        'LB07
        '
        Me.LB07.AutoSize = True
        Me.LB07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB07.Location = New System.Drawing.Point(25, 205)
        Me.LB07.Name = "LB07"
        Me.LB07.Size = New System.Drawing.Size(51, 15)
        Me.LB07.TabIndex = 196
        Me.LB07.Text = "アドレス"
        '
        'TXT1
        '
        Me.TXT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TXT1.Location = New System.Drawing.Point(151, 205)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(510, 22)
        Me.TXT1.TabIndex = 4
        '
        'LB10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB10.Location = New System.Drawing.Point(25, 72)
        Me.LB10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB10.Name = "LB10"
        Me.LB10.Size = New System.Drawing.Size(99, 15)
        Me.LB10.TabIndex = 198
        Me.LB10.Text = "ユーザースタート"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OPB2)
        Me.GroupBox1.Controls.Add(Me.OPB1)
        Me.GroupBox1.Location = New System.Drawing.Point(149, 61)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(191, 40)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'OPB2
        '
        Me.OPB2.AutoSize = True
        Me.OPB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB2.Location = New System.Drawing.Point(106, 15)
        Me.OPB2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB2.Name = "OPB2"
        Me.OPB2.Size = New System.Drawing.Size(49, 19)
        Me.OPB2.TabIndex = 1
        Me.OPB2.TabStop = True
        Me.OPB2.Text = "する"
        Me.OPB2.UseVisualStyleBackColor = True
        '
        'OPB1
        '
        Me.OPB1.AutoSize = True
        Me.OPB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB1.Location = New System.Drawing.Point(25, 15)
        Me.OPB1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB1.Name = "OPB1"
        Me.OPB1.Size = New System.Drawing.Size(61, 19)
        Me.OPB1.TabIndex = 0
        Me.OPB1.TabStop = True
        Me.OPB1.Text = "しない"
        Me.OPB1.UseVisualStyleBackColor = True
        '
        'TXT2
        '
        Me.TXT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TXT2.Location = New System.Drawing.Point(151, 244)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(510, 22)
        Me.TXT2.TabIndex = 5
        '
        'LB09
        '
        Me.LB09.AutoSize = True
        Me.LB09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB09.Location = New System.Drawing.Point(25, 244)
        Me.LB09.Name = "LB09"
        Me.LB09.Size = New System.Drawing.Size(67, 15)
        Me.LB09.TabIndex = 199
        Me.LB09.Text = "イベント名"
        '
        'S_tr8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 389)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.LB09)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.LB07)
        Me.Controls.Add(Me.LB061)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.LB06)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CmdTf)
        Me.Controls.Add(Me.LB05)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LB03)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.LB01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "リモート"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents OPA2 As RadioButton
    Friend WithEvents OPA1 As RadioButton
    Friend WithEvents LB01 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents OPC3 As RadioButton
    Friend WithEvents OPC2 As RadioButton
    Friend WithEvents OPC1 As RadioButton
    Friend WithEvents LB03 As Label
    Friend WithEvents LB05 As Label
    Friend WithEvents CmdTf As Button
    Friend WithEvents LB1 As Label
    Friend WithEvents CmdUpd As Button
    Friend WithEvents LB061 As Label
    Friend WithEvents NUN1 As NumericUpDown
    Friend WithEvents LB06 As Label
    Friend WithEvents LB07 As Label
    Friend WithEvents TXT1 As TextBox
    Friend WithEvents LB10 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents OPB2 As RadioButton
    Friend WithEvents OPB1 As RadioButton
    Friend WithEvents TXT2 As TextBox
    Friend WithEvents LB09 As Label
End Class
