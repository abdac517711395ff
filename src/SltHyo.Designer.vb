<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo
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
        Me.LmtTM = New System.Windows.Forms.Timer(Me.components)
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LmtTM
        '
        Me.LmtTM.Enabled = True
        Me.LmtTM.Interval = 1000
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("ＭＳ ゴシック", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(91, 164)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(95, 48)
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB3.Location = New System.Drawing.Point(385, 247)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(25, 14)
        Me.LB3.TabIndex = 2
        Me.LB3.Text = "***"
        Me.LB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB3.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(123, 371)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(25, 12)
        Me.LB2.TabIndex = 3
        Me.LB2.Text = "LB2"
        '
        'SltHyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(629, 505)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SltHyo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LmtTM As Timer
    Friend WithEvents LB1 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB2 As Label
End Class
