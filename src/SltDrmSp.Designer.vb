<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltDrmSp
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
        Me.Drmg2 = New System.Windows.Forms.PictureBox()
        Me.Drmg1 = New System.Windows.Forms.PictureBox()
        Me.Drmg0 = New System.Windows.Forms.PictureBox()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.DispTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WakuTmr = New System.Windows.Forms.Timer(Me.components)
        Me.BT1 = New System.Windows.Forms.Button()
        Me.LHYO1 = New System.Windows.Forms.Label()
        Me.LHYO2 = New System.Windows.Forms.Label()
        Me.LHYO3 = New System.Windows.Forms.Label()
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Drmg2
        '
        Me.Drmg2.Location = New System.Drawing.Point(738, 322)
        Me.Drmg2.Name = "Drmg2"
        Me.Drmg2.Size = New System.Drawing.Size(56, 48)
        Me.Drmg2.TabIndex = 18
        Me.Drmg2.TabStop = False
        '
        'Drmg1
        '
        Me.Drmg1.Location = New System.Drawing.Point(660, 322)
        Me.Drmg1.Name = "Drmg1"
        Me.Drmg1.Size = New System.Drawing.Size(56, 48)
        Me.Drmg1.TabIndex = 17
        Me.Drmg1.TabStop = False
        '
        'Drmg0
        '
        Me.Drmg0.Location = New System.Drawing.Point(587, 322)
        Me.Drmg0.Name = "Drmg0"
        Me.Drmg0.Size = New System.Drawing.Size(56, 48)
        Me.Drmg0.TabIndex = 16
        Me.Drmg0.TabStop = False
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(271, 151)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 127)
        Me.PicBack.TabIndex = 15
        Me.PicBack.TabStop = False
        '
        'LB1
        '
        Me.LB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB1.Location = New System.Drawing.Point(184, 124)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(27, 14)
        Me.LB1.TabIndex = 12
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB1.Visible = False
        '
        'DispTmr
        '
        Me.DispTmr.Interval = 1000
        '
        'WakuTmr
        '
        '
        'BT1
        '
        Me.BT1.Location = New System.Drawing.Point(271, 95)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(241, 30)
        Me.BT1.TabIndex = 21
        Me.BT1.Text = "Button1"
        Me.BT1.UseVisualStyleBackColor = True
        Me.BT1.Visible = False
        '
        'LHYO1
        '
        Me.LHYO1.AutoSize = True
        Me.LHYO1.BackColor = System.Drawing.Color.Black
        Me.LHYO1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LHYO1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LHYO1.ForeColor = System.Drawing.Color.White
        Me.LHYO1.Location = New System.Drawing.Point(12, 10)
        Me.LHYO1.Name = "LHYO1"
        Me.LHYO1.Size = New System.Drawing.Size(56, 17)
        Me.LHYO1.TabIndex = 22
        Me.LHYO1.Text = "Label1"
        Me.LHYO1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LHYO2
        '
        Me.LHYO2.AutoSize = True
        Me.LHYO2.BackColor = System.Drawing.Color.Black
        Me.LHYO2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LHYO2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LHYO2.ForeColor = System.Drawing.Color.White
        Me.LHYO2.Location = New System.Drawing.Point(12, 32)
        Me.LHYO2.Name = "LHYO2"
        Me.LHYO2.Size = New System.Drawing.Size(56, 17)
        Me.LHYO2.TabIndex = 23
        Me.LHYO2.Text = "Label1"
        Me.LHYO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LHYO3
        '
        Me.LHYO3.AutoSize = True
        Me.LHYO3.BackColor = System.Drawing.Color.Black
        Me.LHYO3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LHYO3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LHYO3.ForeColor = System.Drawing.Color.White
        Me.LHYO3.Location = New System.Drawing.Point(12, 54)
        Me.LHYO3.Name = "LHYO3"
        Me.LHYO3.Size = New System.Drawing.Size(56, 17)
        Me.LHYO3.TabIndex = 24
        Me.LHYO3.Text = "Label1"
        Me.LHYO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SltDrmSp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.LHYO3)
        Me.Controls.Add(Me.LHYO2)
        Me.Controls.Add(Me.LHYO1)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.Drmg2)
        Me.Controls.Add(Me.Drmg1)
        Me.Controls.Add(Me.Drmg0)
        Me.Controls.Add(Me.PicBack)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SltDrmSp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ドラムスピードの調整"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Drmg2 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg1 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg0 As System.Windows.Forms.PictureBox
    Friend WithEvents PicBack As System.Windows.Forms.PictureBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents DispTmr As System.Windows.Forms.Timer
    Friend WithEvents WakuTmr As System.Windows.Forms.Timer
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents LHYO1 As System.Windows.Forms.Label
    Friend WithEvents LHYO2 As System.Windows.Forms.Label
    Friend WithEvents LHYO3 As System.Windows.Forms.Label
End Class
