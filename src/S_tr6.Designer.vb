<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class S_tr6
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(S_tr6))
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CmdU = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'LB1
        '
        resources.ApplyResources(Me.LB1, "LB1")
        Me.LB1.Name = "LB1"
        '
        'CK1
        '
        resources.ApplyResources(Me.CK1, "CK1")
        Me.CK1.Name = "CK1"
        Me.ToolTip1.SetToolTip(Me.CK1, resources.GetString("CK1.ToolTip"))
        Me.CK1.UseVisualStyleBackColor = True
        '
        'CmdU
        '
        resources.ApplyResources(Me.CmdU, "CmdU")
        Me.CmdU.Name = "CmdU"
        Me.ToolTip1.SetToolTip(Me.CmdU, resources.GetString("CmdU.ToolTip"))
        Me.CmdU.UseVisualStyleBackColor = True
        '
        'LB2
        '
        resources.ApplyResources(Me.LB2, "LB2")
        Me.LB2.Name = "LB2"
        '
        'S_tr6
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdU)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.LB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr6"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As Label
    Friend WithEvents CK1 As CheckBox
    Friend WithEvents CmdU As Button
    Friend WithEvents LB2 As Label
    Friend WithEvents ToolTip1 As ToolTip
End Class
