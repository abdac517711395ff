<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_ver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(S_ver))
        Me.LB01 = New System.Windows.Forms.Label()
        Me.LB02 = New System.Windows.Forms.Label()
        Me.LB03 = New System.Windows.Forms.Label()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB01
        '
        Me.LB01.AutoSize = True
        Me.LB01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB01.Location = New System.Drawing.Point(95, 19)
        Me.LB01.Name = "LB01"
        Me.LB01.Size = New System.Drawing.Size(110, 13)
        Me.LB01.TabIndex = 0
        Me.LB01.Text = "スロット型抽選ソフト"
        '
        'LB02
        '
        Me.LB02.AutoSize = True
        Me.LB02.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB02.Location = New System.Drawing.Point(93, 40)
        Me.LB02.Name = "LB02"
        Me.LB02.Size = New System.Drawing.Size(116, 27)
        Me.LB02.TabIndex = 1
        Me.LB02.Text = "すろろっと"
        '
        'LB03
        '
        Me.LB03.AutoSize = True
        Me.LB03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB03.ForeColor = System.Drawing.Color.Black
        Me.LB03.Location = New System.Drawing.Point(215, 54)
        Me.LB03.Name = "LB03"
        Me.LB03.Size = New System.Drawing.Size(0, 13)
        Me.LB03.TabIndex = 2
        '
        'CmdOK
        '
        Me.CmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.Client
        Me.CmdOK.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdOK.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdOK.Location = New System.Drawing.Point(342, 204)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(88, 25)
        Me.CmdOK.TabIndex = 0
        Me.CmdOK.Text = "ＯＫ"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(12, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Ver7.21 Last Update 2026/7/13"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(15, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BackgroundImage = CType(resources.GetObject("PIC2.BackgroundImage"), System.Drawing.Image)
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.ErrorImage = CType(resources.GetObject("PIC2.ErrorImage"), System.Drawing.Image)
        Me.PIC2.Image = CType(resources.GetObject("PIC2.Image"), System.Drawing.Image)
        Me.PIC2.InitialImage = CType(resources.GetObject("PIC2.InitialImage"), System.Drawing.Image)
        Me.PIC2.Location = New System.Drawing.Point(260, 12)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(170, 170)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 9
        Me.PIC2.TabStop = False
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB5.Location = New System.Drawing.Point(12, 139)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(181, 13)
        Me.LB5.TabIndex = 10
        Me.LB5.Text = "URL   https://www.valrenex.net"
        '
        'LB6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB6.Location = New System.Drawing.Point(12, 164)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(145, 13)
        Me.LB6.TabIndex = 11
        Me.LB6.Text = "Email   give@valrenex.net"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Copyright(C) 1997-2026 Valrenex.Ltd"
        '
        'S_ver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(445, 239)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.LB03)
        Me.Controls.Add(Me.LB02)
        Me.Controls.Add(Me.LB01)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_ver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB01 As System.Windows.Forms.Label
    Friend WithEvents LB02 As System.Windows.Forms.Label
    Friend WithEvents LB03 As System.Windows.Forms.Label
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
