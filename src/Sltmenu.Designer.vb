<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sltmenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sltmenu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MB00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN001LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN002LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN003LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNUDEV = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN101 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB01LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN106 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN108 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN202 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN211 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN218 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN206 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN210 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN220 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN301 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN302 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN303LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN306 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN401 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN402 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN413 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN414 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN403 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LBTM = New System.Windows.Forms.Label()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB00, Me.MB01, Me.MB02, Me.MB03, Me.MB04})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(472, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MB00
        '
        Me.MB00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN001, Me.MN001LINE, Me.MN002, Me.MN002LINE, Me.MN003, Me.MN003LINE, Me.MN004, Me.MNUDEV})
        Me.MB00.Name = "MB00"
        Me.MB00.Size = New System.Drawing.Size(66, 20)
        Me.MB00.Text = "ゲ－ム(&A)"
        '
        'MN001
        '
        Me.MN001.Image = My.Resources.Resources.FormRunHS
        Me.MN001.Name = "MN001"
        Me.MN001.Size = New System.Drawing.Size(140, 22)
        Me.MN001.Text = "プレイ(&A)"
        '
        'MN001LINE
        '
        Me.MN001LINE.Name = "MN001LINE"
        Me.MN001LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN002
        '
        Me.MN002.Name = "MN002"
        Me.MN002.Size = New System.Drawing.Size(140, 22)
        Me.MN002.Text = "当選状況(&B)"
        '
        'MN002LINE
        '
        Me.MN002LINE.Name = "MN002LINE"
        Me.MN002LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN003
        '
        Me.MN003.Image = My.Resources.Resources.Annotation_New
        Me.MN003.Name = "MN003"
        Me.MN003.Size = New System.Drawing.Size(140, 22)
        Me.MN003.Text = "新規ゲーム(&C)"
        '
        'MN003LINE
        '
        Me.MN003LINE.Name = "MN003LINE"
        Me.MN003LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN004
        '
        Me.MN004.Image = My.Resources.Resources.終了
        Me.MN004.Name = "MN004"
        Me.MN004.Size = New System.Drawing.Size(140, 22)
        Me.MN004.Text = "終了(&X)"
        '
        'MNUDEV
        '
        Me.MNUDEV.Name = "MNUDEV"
        Me.MNUDEV.Size = New System.Drawing.Size(140, 22)
        Me.MNUDEV.Text = "開発"
        Me.MNUDEV.Visible = False
        '
        'MB01
        '
        Me.MB01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN101, Me.MN102, Me.MMB01, Me.MMB01LINE, Me.MN106, Me.MN108})
        Me.MB01.Name = "MB01"
        Me.MB01.Size = New System.Drawing.Size(70, 20)
        Me.MB01.Text = "設定１(&B)"
        '
        'MN101
        '
        Me.MN101.Name = "MN101"
        Me.MN101.Size = New System.Drawing.Size(138, 22)
        Me.MN101.Text = "本数設定(&A)"
        '
        'MN102
        '
        Me.MN102.Name = "MN102"
        Me.MN102.Size = New System.Drawing.Size(138, 22)
        Me.MN102.Text = "確率調整(&B)"
        '
        'MMB01
        '
        Me.MMB01.Image = My.Resources.Resources.画像
        Me.MMB01.Name = "MMB01"
        Me.MMB01.Size = New System.Drawing.Size(138, 22)
        Me.MMB01.Text = "ドラム画像(&C)"
        '
        'MMB01LINE
        '
        Me.MMB01LINE.Name = "MMB01LINE"
        Me.MMB01LINE.Size = New System.Drawing.Size(135, 6)
        '
        'MN106
        '
        Me.MN106.Image = My.Resources.Resources.設定
        Me.MN106.Name = "MN106"
        Me.MN106.Size = New System.Drawing.Size(138, 22)
        Me.MN106.Text = "動作(&D)"
        '
        'MN108
        '
        Me.MN108.Image = My.Resources.Resources.Music_Note_Single_16
        Me.MN108.Name = "MN108"
        Me.MN108.Size = New System.Drawing.Size(138, 22)
        Me.MN108.Text = "サウンド(&F)"
        '
        'MB02
        '
        Me.MB02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN202, Me.MN211, Me.MN218, Me.MN206, Me.MN210, Me.MN220})
        Me.MB02.Name = "MB02"
        Me.MB02.Size = New System.Drawing.Size(70, 20)
        Me.MB02.Text = "設定２(&C)"
        '
        'MN202
        '
        Me.MN202.CheckOnClick = True
        Me.MN202.Image = My.Resources.Resources.画像
        Me.MN202.Name = "MN202"
        Me.MN202.Size = New System.Drawing.Size(147, 22)
        Me.MN202.Text = "表示画像(&A)"
        '
        'MN211
        '
        Me.MN211.Name = "MN211"
        Me.MN211.Size = New System.Drawing.Size(147, 22)
        Me.MN211.Text = "サイズ・位置(&B)"
        '
        'MN218
        '
        Me.MN218.Name = "MN218"
        Me.MN218.Size = New System.Drawing.Size(147, 22)
        Me.MN218.Text = "背景(&C)"
        '
        'MN206
        '
        Me.MN206.Name = "MN206"
        Me.MN206.Size = New System.Drawing.Size(147, 22)
        Me.MN206.Text = "効果(&D)"
        '
        'MN210
        '
        Me.MN210.Name = "MN210"
        Me.MN210.Size = New System.Drawing.Size(147, 22)
        Me.MN210.Text = "ドラムスピード(&E)"
        '
        'MN220
        '
        Me.MN220.Name = "MN220"
        Me.MN220.Size = New System.Drawing.Size(147, 22)
        Me.MN220.Text = "リモート(&F)"
        '
        'MB03
        '
        Me.MB03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN301, Me.MN302, Me.MN303LINE, Me.MN306})
        Me.MB03.Name = "MB03"
        Me.MB03.Size = New System.Drawing.Size(62, 20)
        Me.MB03.Text = "ツール(&D)"
        '
        'MN301
        '
        Me.MN301.Image = My.Resources.Resources.ActivityReports
        Me.MN301.Name = "MN301"
        Me.MN301.Size = New System.Drawing.Size(157, 22)
        Me.MN301.Text = "抽選ログ(&A)"
        '
        'MN302
        '
        Me.MN302.Name = "MN302"
        Me.MN302.Size = New System.Drawing.Size(157, 22)
        Me.MN302.Text = "シミュレーション(&B)"
        '
        'MN303LINE
        '
        Me.MN303LINE.Name = "MN303LINE"
        Me.MN303LINE.Size = New System.Drawing.Size(154, 6)
        '
        'MN306
        '
        Me.MN306.Name = "MN306"
        Me.MN306.Size = New System.Drawing.Size(157, 22)
        Me.MN306.Text = "設定初期化(&X)"
        '
        'MB04
        '
        Me.MB04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN401, Me.MN402, Me.MN413, Me.MN414, Me.MN403})
        Me.MB04.Name = "MB04"
        Me.MB04.Size = New System.Drawing.Size(65, 20)
        Me.MB04.Text = "ヘルプ(&H)"
        '
        'MN401
        '
        Me.MN401.Image = My.Resources.Resources.help1
        Me.MN401.Name = "MN401"
        Me.MN401.Size = New System.Drawing.Size(210, 22)
        Me.MN401.Text = "ヘルプ(&H)"
        '
        'MN402
        '
        Me.MN402.Name = "MN402"
        Me.MN402.Size = New System.Drawing.Size(210, 22)
        Me.MN402.Text = "バージョン情報(&A)"
        '
        'MN413
        '
        Me.MN413.Name = "MN413"
        Me.MN413.Size = New System.Drawing.Size(210, 22)
        Me.MN413.Text = "サポート/プライバーポリシー(&B)"
        '
        'MN414
        '
        Me.MN414.Name = "MN414"
        Me.MN414.Size = New System.Drawing.Size(210, 22)
        Me.MN414.Text = "リリース情報(&C)"
        '
        'MN403
        '
        Me.MN403.Name = "MN403"
        Me.MN403.Size = New System.Drawing.Size(210, 22)
        Me.MN403.Text = "ID登録(&X)"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LB1.Location = New System.Drawing.Point(12, 41)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(177, 19)
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "スロット型抽選ソフト"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!)
        Me.LB2.Location = New System.Drawing.Point(60, 130)
        Me.LB2.Name = "LB2"
        Me.LB2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB2.Size = New System.Drawing.Size(161, 13)
        Me.LB2.TabIndex = 2
        Me.LB2.Text = "Ver7.21 for Windows 11/10"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BackColor = System.Drawing.Color.Transparent
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Green
        Me.LB3.Location = New System.Drawing.Point(33, 79)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(200, 48)
        Me.LB3.TabIndex = 3
        Me.LB3.Text = "すろろっと"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.BackColor = System.Drawing.Color.Transparent
        Me.LB7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!)
        Me.LB7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB7.Location = New System.Drawing.Point(13, 207)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(250, 15)
        Me.LB7.TabIndex = 4
        Me.LB7.Text = "Copyright (C) Valrenex.Ltd 1997-2026"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.BackColor = System.Drawing.Color.Transparent
        Me.LB5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LB5.Location = New System.Drawing.Point(13, 183)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(80, 15)
        Me.LB5.TabIndex = 5
        Me.LB5.Text = "試用モード"
        '
        'LBTM
        '
        Me.LBTM.AutoSize = True
        Me.LBTM.BackColor = System.Drawing.Color.Transparent
        Me.LBTM.Location = New System.Drawing.Point(400, 210)
        Me.LBTM.Name = "LBTM"
        Me.LBTM.Size = New System.Drawing.Size(63, 12)
        Me.LBTM.TabIndex = 6
        Me.LBTM.Text = "<hh:mm:ss>"
        '
        'TM1
        '
        Me.TM1.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(57, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = ">>> 起動時ネットワーク接続処理中"
        Me.Label1.Visible = False
        '
        'Sltmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(472, 232)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LBTM)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Sltmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SLLOT"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MB00 As ToolStripMenuItem
    Friend WithEvents MN001 As ToolStripMenuItem
    Friend WithEvents MN002 As ToolStripMenuItem
    Friend WithEvents MN003 As ToolStripMenuItem
    Friend WithEvents MN004 As ToolStripMenuItem
    Friend WithEvents MB01 As ToolStripMenuItem
    Friend WithEvents MN101 As ToolStripMenuItem
    Friend WithEvents MN102 As ToolStripMenuItem
    Friend WithEvents MMB01 As ToolStripMenuItem
    Friend WithEvents MN106 As ToolStripMenuItem
    Friend WithEvents MN108 As ToolStripMenuItem
    Friend WithEvents MB02 As ToolStripMenuItem
    Friend WithEvents MN202 As ToolStripMenuItem
    Friend WithEvents MB03 As ToolStripMenuItem
    Friend WithEvents MN302 As ToolStripMenuItem
    Friend WithEvents MN306 As ToolStripMenuItem
    Friend WithEvents MB04 As ToolStripMenuItem
    Friend WithEvents MN401 As ToolStripMenuItem
    Friend WithEvents MN402 As ToolStripMenuItem
    Friend WithEvents LB1 As Label
    Friend WithEvents LB2 As Label
    Friend WithEvents LB3 As Label
    Friend WithEvents LB7 As Label
    Friend WithEvents LB5 As Label
    Friend WithEvents LBTM As Label
    Friend WithEvents TM1 As Timer
    Friend WithEvents MN301 As ToolStripMenuItem
    Friend WithEvents MN206 As ToolStripMenuItem
    Friend WithEvents MN001LINE As ToolStripSeparator
    Friend WithEvents MN002LINE As ToolStripSeparator
    Friend WithEvents MN003LINE As ToolStripSeparator
    Friend WithEvents MMB01LINE As ToolStripSeparator
    Friend WithEvents MN303LINE As ToolStripSeparator
    Friend WithEvents MN210 As ToolStripMenuItem
    Friend WithEvents MN403 As ToolStripMenuItem
    Friend WithEvents MN211 As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents MNUDEV As ToolStripMenuItem
    Friend WithEvents MN413 As ToolStripMenuItem
    Friend WithEvents MN414 As ToolStripMenuItem
    Friend WithEvents MN220 As ToolStripMenuItem
    Friend WithEvents MN218 As ToolStripMenuItem
End Class
