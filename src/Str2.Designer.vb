<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Str2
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
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.CmdCsv = New System.Windows.Forms.Button()
        Me.CmdGO = New System.Windows.Forms.Button()
        Me.CmdClr = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.CmdStp = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'List1
        '
        Me.List1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.List1.FormattingEnabled = True
        Me.List1.ItemHeight = 15
        Me.List1.Location = New System.Drawing.Point(12, 12)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(631, 377)
        Me.List1.TabIndex = 0
        '
        'CmdCsv
        '
        Me.CmdCsv.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdCsv.Location = New System.Drawing.Point(661, 321)
        Me.CmdCsv.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCsv.Name = "CmdCsv"
        Me.CmdCsv.Size = New System.Drawing.Size(88, 25)
        Me.CmdCsv.TabIndex = 146
        Me.CmdCsv.Text = "ﾃｷｽﾄ(&T)"
        Me.ToolTip1.SetToolTip(Me.CmdCsv, "結果をテキストファイルに出力します。")
        Me.CmdCsv.UseVisualStyleBackColor = True
        '
        'CmdGO
        '
        Me.CmdGO.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdGO.Location = New System.Drawing.Point(661, 14)
        Me.CmdGO.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdGO.Name = "CmdGO"
        Me.CmdGO.Size = New System.Drawing.Size(88, 25)
        Me.CmdGO.TabIndex = 145
        Me.CmdGO.Text = "実行(&A)"
        Me.ToolTip1.SetToolTip(Me.CmdGO, "抽選シミュレーションを実行します。")
        Me.CmdGO.UseVisualStyleBackColor = True
        '
        'CmdClr
        '
        Me.CmdClr.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr.Location = New System.Drawing.Point(661, 366)
        Me.CmdClr.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdClr.Name = "CmdClr"
        Me.CmdClr.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr.TabIndex = 144
        Me.CmdClr.Text = "クリア(&C)"
        Me.ToolTip1.SetToolTip(Me.CmdClr, "結果をクリアします。")
        Me.CmdClr.UseVisualStyleBackColor = True
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(12, 394)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(222, 12)
        Me.LB2.TabIndex = 147
        Me.LB2.Text = "-:ﾘｰﾁ / --:特殊ﾘｰﾁ / *:当り(多いほど上位)"
        '
        'CmdStp
        '
        Me.CmdStp.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdStp.Location = New System.Drawing.Point(663, 87)
        Me.CmdStp.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdStp.Name = "CmdStp"
        Me.CmdStp.Size = New System.Drawing.Size(88, 25)
        Me.CmdStp.TabIndex = 148
        Me.CmdStp.Text = "中断(&R)"
        Me.ToolTip1.SetToolTip(Me.CmdStp, "シミュレーションを中断します。")
        Me.CmdStp.UseVisualStyleBackColor = True
        Me.CmdStp.Visible = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(669, 56)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(37, 15)
        Me.LB1.TabIndex = 149
        Me.LB1.Text = "件数"
        Me.LB1.Visible = False
        '
        'Str2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 420)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CmdStp)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdCsv)
        Me.Controls.Add(Me.CmdGO)
        Me.Controls.Add(Me.CmdClr)
        Me.Controls.Add(Me.List1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Str2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ツール－シミュレーション"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents CmdCsv As System.Windows.Forms.Button
    Friend WithEvents CmdGO As System.Windows.Forms.Button
    Friend WithEvents CmdClr As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CmdStp As System.Windows.Forms.Button
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents ToolTip1 As ToolTip
End Class
