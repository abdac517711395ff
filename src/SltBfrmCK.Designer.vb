<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltBfrmCK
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
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CmdEnd = New System.Windows.Forms.Button()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.Location = New System.Drawing.Point(329, 132)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(215, 145)
        Me.PIC1.TabIndex = 0
        Me.PIC1.TabStop = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LB1.Location = New System.Drawing.Point(31, 31)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(166, 19)
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "[透過コードの変更]"
        Me.LB1.Visible = False
        '
        'CmdEnd
        '
        Me.CmdEnd.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CmdEnd.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdEnd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CmdEnd.Location = New System.Drawing.Point(728, 12)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(60, 60)
        Me.CmdEnd.TabIndex = 231
        Me.CmdEnd.Text = "Ｘ"
        Me.CmdEnd.UseVisualStyleBackColor = False
        '
        'SltBfrmCK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.CmdEnd)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SltBfrmCK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SltBfrmCK"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PIC1 As PictureBox
    Friend WithEvents LB1 As Label
    Friend WithEvents CmdEnd As Button
End Class
