<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ata_hyo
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
        Me.HYO0 = New System.Windows.Forms.Label()
        Me.HYO1 = New System.Windows.Forms.Label()
        Me.HYO2 = New System.Windows.Forms.Label()
        Me.HYO3 = New System.Windows.Forms.Label()
        Me.HYO4 = New System.Windows.Forms.Label()
        Me.HYO5 = New System.Windows.Forms.Label()
        Me.HYO6 = New System.Windows.Forms.Label()
        Me.HYO7 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.Piccsr4 = New System.Windows.Forms.PictureBox()
        CType(Me.Piccsr4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HYO0
        '
        Me.HYO0.AutoSize = True
        Me.HYO0.BackColor = System.Drawing.Color.Transparent
        Me.HYO0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO0.ForeColor = System.Drawing.Color.White
        Me.HYO0.Location = New System.Drawing.Point(95, 27)
        Me.HYO0.Name = "HYO0"
        Me.HYO0.Size = New System.Drawing.Size(41, 12)
        Me.HYO0.TabIndex = 0
        Me.HYO0.Text = "Label1"
        Me.HYO0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO1
        '
        Me.HYO1.AutoSize = True
        Me.HYO1.BackColor = System.Drawing.Color.Transparent
        Me.HYO1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO1.ForeColor = System.Drawing.Color.White
        Me.HYO1.Location = New System.Drawing.Point(95, 56)
        Me.HYO1.Name = "HYO1"
        Me.HYO1.Size = New System.Drawing.Size(41, 12)
        Me.HYO1.TabIndex = 1
        Me.HYO1.Text = "Label2"
        Me.HYO1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO2
        '
        Me.HYO2.AutoSize = True
        Me.HYO2.BackColor = System.Drawing.Color.Transparent
        Me.HYO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO2.ForeColor = System.Drawing.Color.White
        Me.HYO2.Location = New System.Drawing.Point(95, 87)
        Me.HYO2.Name = "HYO2"
        Me.HYO2.Size = New System.Drawing.Size(41, 12)
        Me.HYO2.TabIndex = 3
        Me.HYO2.Text = "Label3"
        Me.HYO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO3
        '
        Me.HYO3.AutoSize = True
        Me.HYO3.BackColor = System.Drawing.Color.Transparent
        Me.HYO3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO3.ForeColor = System.Drawing.Color.White
        Me.HYO3.Location = New System.Drawing.Point(95, 114)
        Me.HYO3.Name = "HYO3"
        Me.HYO3.Size = New System.Drawing.Size(41, 12)
        Me.HYO3.TabIndex = 2
        Me.HYO3.Text = "Label4"
        Me.HYO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO4
        '
        Me.HYO4.AutoSize = True
        Me.HYO4.BackColor = System.Drawing.Color.Transparent
        Me.HYO4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO4.ForeColor = System.Drawing.Color.White
        Me.HYO4.Location = New System.Drawing.Point(95, 141)
        Me.HYO4.Name = "HYO4"
        Me.HYO4.Size = New System.Drawing.Size(41, 12)
        Me.HYO4.TabIndex = 7
        Me.HYO4.Text = "Label5"
        Me.HYO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO5
        '
        Me.HYO5.AutoSize = True
        Me.HYO5.BackColor = System.Drawing.Color.Transparent
        Me.HYO5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO5.ForeColor = System.Drawing.Color.White
        Me.HYO5.Location = New System.Drawing.Point(95, 170)
        Me.HYO5.Name = "HYO5"
        Me.HYO5.Size = New System.Drawing.Size(41, 12)
        Me.HYO5.TabIndex = 6
        Me.HYO5.Text = "Label6"
        Me.HYO5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO6
        '
        Me.HYO6.AutoSize = True
        Me.HYO6.BackColor = System.Drawing.Color.Transparent
        Me.HYO6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO6.ForeColor = System.Drawing.Color.White
        Me.HYO6.Location = New System.Drawing.Point(95, 199)
        Me.HYO6.Name = "HYO6"
        Me.HYO6.Size = New System.Drawing.Size(41, 12)
        Me.HYO6.TabIndex = 5
        Me.HYO6.Text = "Label7"
        Me.HYO6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HYO7
        '
        Me.HYO7.AutoSize = True
        Me.HYO7.BackColor = System.Drawing.Color.Transparent
        Me.HYO7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.HYO7.ForeColor = System.Drawing.Color.White
        Me.HYO7.Location = New System.Drawing.Point(95, 227)
        Me.HYO7.Name = "HYO7"
        Me.HYO7.Size = New System.Drawing.Size(41, 12)
        Me.HYO7.TabIndex = 4
        Me.HYO7.Text = "Label8"
        Me.HYO7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.ForeColor = System.Drawing.Color.White
        Me.LB1.Location = New System.Drawing.Point(501, 332)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(25, 12)
        Me.LB1.TabIndex = 17
        Me.LB1.Text = "LB1"
        '
        'TM1
        '
        Me.TM1.Interval = 1000
        '
        'Piccsr4
        '
        Me.Piccsr4.Location = New System.Drawing.Point(397, 175)
        Me.Piccsr4.Name = "Piccsr4"
        Me.Piccsr4.Size = New System.Drawing.Size(83, 52)
        Me.Piccsr4.TabIndex = 18
        Me.Piccsr4.TabStop = False
        '
        'Ata_hyo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGreen
        Me.ClientSize = New System.Drawing.Size(568, 365)
        Me.Controls.Add(Me.Piccsr4)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.HYO4)
        Me.Controls.Add(Me.HYO5)
        Me.Controls.Add(Me.HYO6)
        Me.Controls.Add(Me.HYO7)
        Me.Controls.Add(Me.HYO2)
        Me.Controls.Add(Me.HYO3)
        Me.Controls.Add(Me.HYO1)
        Me.Controls.Add(Me.HYO0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ata_hyo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.Piccsr4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HYO0 As System.Windows.Forms.Label
    Friend WithEvents HYO1 As System.Windows.Forms.Label
    Friend WithEvents HYO2 As System.Windows.Forms.Label
    Friend WithEvents HYO3 As System.Windows.Forms.Label
    Friend WithEvents HYO4 As System.Windows.Forms.Label
    Friend WithEvents HYO5 As System.Windows.Forms.Label
    Friend WithEvents HYO6 As System.Windows.Forms.Label
    Friend WithEvents HYO7 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents Piccsr4 As System.Windows.Forms.PictureBox
End Class
