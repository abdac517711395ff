<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Evset03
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
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CmdClr = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 9)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(248, 15)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "抽選を始めから開始するときの処理です。"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(12, 29)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(285, 15)
        Me.LB2.TabIndex = 1
        Me.LB2.Text = "任意確率設定および抽選ログはクリアされます。"
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(15, 67)
        Me.CK1.Name = "CK1"
        Me.CK1.Size = New System.Drawing.Size(86, 19)
        Me.CK1.TabIndex = 2
        Me.CK1.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK1, "実行ロックを解除します。")
        Me.CK1.UseVisualStyleBackColor = True
        '
        'CmdClr
        '
        Me.CmdClr.Enabled = False
        Me.CmdClr.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdClr.Location = New System.Drawing.Point(328, 67)
        Me.CmdClr.Name = "CmdClr"
        Me.CmdClr.Size = New System.Drawing.Size(88, 25)
        Me.CmdClr.TabIndex = 72
        Me.CmdClr.Text = "実行(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdClr, "新規ゲームにします。")
        Me.CmdClr.UseVisualStyleBackColor = True
        '
        'Evset03
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 103)
        Me.Controls.Add(Me.CmdClr)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Evset03"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新規ゲーム"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents CK1 As CheckBox
    Friend WithEvents CmdClr As Button
    Friend WithEvents ToolTip1 As ToolTip
End Class
