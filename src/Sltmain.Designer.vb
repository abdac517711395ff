<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sltmain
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sltmain))
        Me.DispTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WakuTmr = New System.Windows.Forms.Timer(Me.components)
        Me.CmdLV = New System.Windows.Forms.Button()
        Me.SndLLL = New System.Windows.Forms.Button()
        Me.DMLB1 = New System.Windows.Forms.Label()
        Me.DMLB2 = New System.Windows.Forms.Label()
        Me.CmdSample = New System.Windows.Forms.Label()
        Me.Drmg2 = New System.Windows.Forms.PictureBox()
        Me.Drmg1 = New System.Windows.Forms.PictureBox()
        Me.Drmg0 = New System.Windows.Forms.PictureBox()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.LMASK1 = New System.Windows.Forms.Label()
        Me.LMASK2 = New System.Windows.Forms.Label()
        Me.TMR_BK3 = New System.Windows.Forms.Timer(Me.components)
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.RMTLB1 = New System.Windows.Forms.Label()
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DispTmr
        '
        Me.DispTmr.Interval = 500
        '
        'CmdLV
        '
        Me.CmdLV.Location = New System.Drawing.Point(29, 145)
        Me.CmdLV.Name = "CmdLV"
        Me.CmdLV.Size = New System.Drawing.Size(204, 27)
        Me.CmdLV.TabIndex = 2
        Me.CmdLV.Text = "回転チェック用　表示"
        Me.CmdLV.UseVisualStyleBackColor = True
        Me.CmdLV.Visible = False
        '
        'SndLLL
        '
        Me.SndLLL.Location = New System.Drawing.Point(725, 28)
        Me.SndLLL.Name = "SndLLL"
        Me.SndLLL.Size = New System.Drawing.Size(98, 20)
        Me.SndLLL.TabIndex = 13
        Me.SndLLL.Text = "マイク入力チェック用"
        Me.SndLLL.UseVisualStyleBackColor = True
        Me.SndLLL.Visible = False
        '
        'DMLB1
        '
        Me.DMLB1.Location = New System.Drawing.Point(65, 51)
        Me.DMLB1.Name = "DMLB1"
        Me.DMLB1.Size = New System.Drawing.Size(50, 28)
        Me.DMLB1.TabIndex = 14
        Me.DMLB1.Text = "DMLB1"
        Me.DMLB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB1.Visible = False
        '
        'DMLB2
        '
        Me.DMLB2.Location = New System.Drawing.Point(65, 79)
        Me.DMLB2.Name = "DMLB2"
        Me.DMLB2.Size = New System.Drawing.Size(50, 28)
        Me.DMLB2.TabIndex = 15
        Me.DMLB2.Text = "DMLB2"
        Me.DMLB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB2.Visible = False
        '
        'CmdSample
        '
        Me.CmdSample.BackColor = System.Drawing.Color.White
        Me.CmdSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CmdSample.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmdSample.Location = New System.Drawing.Point(254, 341)
        Me.CmdSample.Name = "CmdSample"
        Me.CmdSample.Size = New System.Drawing.Size(365, 24)
        Me.CmdSample.TabIndex = 17
        Me.CmdSample.Text = "*** 試用版のテスト中 ***"
        Me.CmdSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Drmg2
        '
        Me.Drmg2.Location = New System.Drawing.Point(785, 265)
        Me.Drmg2.Name = "Drmg2"
        Me.Drmg2.Size = New System.Drawing.Size(56, 48)
        Me.Drmg2.TabIndex = 11
        Me.Drmg2.TabStop = False
        '
        'Drmg1
        '
        Me.Drmg1.Location = New System.Drawing.Point(707, 265)
        Me.Drmg1.Name = "Drmg1"
        Me.Drmg1.Size = New System.Drawing.Size(56, 48)
        Me.Drmg1.TabIndex = 10
        Me.Drmg1.TabStop = False
        '
        'Drmg0
        '
        Me.Drmg0.Location = New System.Drawing.Point(634, 265)
        Me.Drmg0.Name = "Drmg0"
        Me.Drmg0.Size = New System.Drawing.Size(56, 48)
        Me.Drmg0.TabIndex = 9
        Me.Drmg0.TabStop = False
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(318, 94)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 127)
        Me.PicBack.TabIndex = 8
        Me.PicBack.TabStop = False
        '
        'LMASK1
        '
        Me.LMASK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK1.Location = New System.Drawing.Point(670, 362)
        Me.LMASK1.Name = "LMASK1"
        Me.LMASK1.Size = New System.Drawing.Size(105, 31)
        Me.LMASK1.TabIndex = 19
        Me.LMASK1.Text = "LMASK1"
        '
        'LMASK2
        '
        Me.LMASK2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LMASK2.Location = New System.Drawing.Point(670, 424)
        Me.LMASK2.Name = "LMASK2"
        Me.LMASK2.Size = New System.Drawing.Size(105, 38)
        Me.LMASK2.TabIndex = 20
        Me.LMASK2.Text = "LMASK2"
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PIC1.Location = New System.Drawing.Point(307, 411)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(79, 50)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 21
        Me.PIC1.TabStop = False
        Me.PIC1.Visible = False
        '
        'RMTLB1
        '
        Me.RMTLB1.AutoSize = True
        Me.RMTLB1.BackColor = System.Drawing.Color.Transparent
        Me.RMTLB1.Location = New System.Drawing.Point(75, 256)
        Me.RMTLB1.Name = "RMTLB1"
        Me.RMTLB1.Size = New System.Drawing.Size(49, 12)
        Me.RMTLB1.TabIndex = 22
        Me.RMTLB1.Text = "RMTLB1"
        Me.RMTLB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RMTLB1.Visible = False
        '
        'Sltmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(878, 527)
        Me.Controls.Add(Me.RMTLB1)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LMASK2)
        Me.Controls.Add(Me.LMASK1)
        Me.Controls.Add(Me.CmdSample)
        Me.Controls.Add(Me.DMLB2)
        Me.Controls.Add(Me.DMLB1)
        Me.Controls.Add(Me.SndLLL)
        Me.Controls.Add(Me.Drmg2)
        Me.Controls.Add(Me.Drmg1)
        Me.Controls.Add(Me.Drmg0)
        Me.Controls.Add(Me.PicBack)
        Me.Controls.Add(Me.CmdLV)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Sltmain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選画面"
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DispTmr As System.Windows.Forms.Timer
    Friend WithEvents WakuTmr As System.Windows.Forms.Timer
    Friend WithEvents CmdLV As System.Windows.Forms.Button
    Friend WithEvents PicBack As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg0 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg1 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg2 As System.Windows.Forms.PictureBox
    Friend WithEvents SndLLL As System.Windows.Forms.Button
    Friend WithEvents DMLB1 As System.Windows.Forms.Label
    Friend WithEvents DMLB2 As System.Windows.Forms.Label
    Friend WithEvents CmdSample As System.Windows.Forms.Label
    Friend WithEvents LMASK1 As System.Windows.Forms.Label
    Friend WithEvents LMASK2 As System.Windows.Forms.Label
    Friend WithEvents TMR_BK3 As System.Windows.Forms.Timer
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents RMTLB1 As System.Windows.Forms.Label
End Class
