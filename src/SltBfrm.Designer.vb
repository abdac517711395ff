<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltBfrm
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
        Me.PIC0 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PIC0
        '
        Me.PIC0.BackColor = System.Drawing.Color.Transparent
        Me.PIC0.Location = New System.Drawing.Point(2, 57)
        Me.PIC0.Name = "PIC0"
        Me.PIC0.Size = New System.Drawing.Size(204, 219)
        Me.PIC0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC0.TabIndex = 0
        Me.PIC0.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(29, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(60, 19)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Visible = False
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Transparent
        Me.PIC1.Location = New System.Drawing.Point(162, 94)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(204, 219)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 2
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.Color.Transparent
        Me.PIC2.Location = New System.Drawing.Point(318, 128)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(204, 219)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 3
        Me.PIC2.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.Color.Transparent
        Me.PIC3.Location = New System.Drawing.Point(460, 161)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(204, 219)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 4
        Me.PIC3.TabStop = False
        '
        'SltBfrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 450)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PIC0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SltBfrm"
        Me.Text = "SltBfrm"
        CType(Me.PIC0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PIC0 As PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents PIC1 As PictureBox
    Friend WithEvents PIC2 As PictureBox
    Friend WithEvents PIC3 As PictureBox
End Class
