<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd2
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
        Me.TxtS7 = New System.Windows.Forms.TextBox()
        Me.TxtS6 = New System.Windows.Forms.TextBox()
        Me.TxtS5 = New System.Windows.Forms.TextBox()
        Me.TxtS4 = New System.Windows.Forms.TextBox()
        Me.TxtS3 = New System.Windows.Forms.TextBox()
        Me.TxtS2 = New System.Windows.Forms.TextBox()
        Me.TxtS1 = New System.Windows.Forms.TextBox()
        Me.TxtS0 = New System.Windows.Forms.TextBox()
        Me.TxtO1 = New System.Windows.Forms.TextBox()
        Me.Txta7 = New System.Windows.Forms.TextBox()
        Me.Txta6 = New System.Windows.Forms.TextBox()
        Me.Txta5 = New System.Windows.Forms.TextBox()
        Me.Txta4 = New System.Windows.Forms.TextBox()
        Me.Txta3 = New System.Windows.Forms.TextBox()
        Me.Txta2 = New System.Windows.Forms.TextBox()
        Me.Txta1 = New System.Windows.Forms.TextBox()
        Me.Txta0 = New System.Windows.Forms.TextBox()
        Me.TxtO2 = New System.Windows.Forms.TextBox()
        Me.Txtk7 = New System.Windows.Forms.TextBox()
        Me.Txtk6 = New System.Windows.Forms.TextBox()
        Me.Txtk5 = New System.Windows.Forms.TextBox()
        Me.Txtk4 = New System.Windows.Forms.TextBox()
        Me.Txtk3 = New System.Windows.Forms.TextBox()
        Me.Txtk2 = New System.Windows.Forms.TextBox()
        Me.Txtk1 = New System.Windows.Forms.TextBox()
        Me.Txtk0 = New System.Windows.Forms.TextBox()
        Me.TxtO3 = New System.Windows.Forms.TextBox()
        Me.TxtO4 = New System.Windows.Forms.TextBox()
        Me.TxtM7 = New System.Windows.Forms.TextBox()
        Me.TxtM6 = New System.Windows.Forms.TextBox()
        Me.TxtM5 = New System.Windows.Forms.TextBox()
        Me.TxtM4 = New System.Windows.Forms.TextBox()
        Me.TxtM3 = New System.Windows.Forms.TextBox()
        Me.TxtM2 = New System.Windows.Forms.TextBox()
        Me.TxtM1 = New System.Windows.Forms.TextBox()
        Me.TxtM0 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.ZANZAN = New System.Windows.Forms.TextBox()
        Me.TOTAL = New System.Windows.Forms.TextBox()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'TxtS7
        '
        Me.TxtS7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS7.Location = New System.Drawing.Point(62, 240)
        Me.TxtS7.Name = "TxtS7"
        Me.TxtS7.ReadOnly = True
        Me.TxtS7.Size = New System.Drawing.Size(60, 22)
        Me.TxtS7.TabIndex = 9
        Me.TxtS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS6
        '
        Me.TxtS6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS6.Location = New System.Drawing.Point(62, 215)
        Me.TxtS6.Name = "TxtS6"
        Me.TxtS6.ReadOnly = True
        Me.TxtS6.Size = New System.Drawing.Size(60, 22)
        Me.TxtS6.TabIndex = 8
        Me.TxtS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS5
        '
        Me.TxtS5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS5.Location = New System.Drawing.Point(62, 190)
        Me.TxtS5.Name = "TxtS5"
        Me.TxtS5.ReadOnly = True
        Me.TxtS5.Size = New System.Drawing.Size(60, 22)
        Me.TxtS5.TabIndex = 7
        Me.TxtS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS4
        '
        Me.TxtS4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS4.Location = New System.Drawing.Point(62, 165)
        Me.TxtS4.Name = "TxtS4"
        Me.TxtS4.ReadOnly = True
        Me.TxtS4.Size = New System.Drawing.Size(60, 22)
        Me.TxtS4.TabIndex = 6
        Me.TxtS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS3
        '
        Me.TxtS3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS3.Location = New System.Drawing.Point(62, 139)
        Me.TxtS3.Name = "TxtS3"
        Me.TxtS3.ReadOnly = True
        Me.TxtS3.Size = New System.Drawing.Size(60, 22)
        Me.TxtS3.TabIndex = 5
        Me.TxtS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS2
        '
        Me.TxtS2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS2.Location = New System.Drawing.Point(62, 114)
        Me.TxtS2.Name = "TxtS2"
        Me.TxtS2.ReadOnly = True
        Me.TxtS2.Size = New System.Drawing.Size(60, 22)
        Me.TxtS2.TabIndex = 4
        Me.TxtS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS1
        '
        Me.TxtS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS1.Location = New System.Drawing.Point(62, 89)
        Me.TxtS1.Name = "TxtS1"
        Me.TxtS1.ReadOnly = True
        Me.TxtS1.Size = New System.Drawing.Size(60, 22)
        Me.TxtS1.TabIndex = 3
        Me.TxtS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtS0
        '
        Me.TxtS0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtS0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtS0.Location = New System.Drawing.Point(62, 63)
        Me.TxtS0.Name = "TxtS0"
        Me.TxtS0.ReadOnly = True
        Me.TxtS0.Size = New System.Drawing.Size(60, 22)
        Me.TxtS0.TabIndex = 2
        Me.TxtS0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO1
        '
        Me.TxtO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO1.Location = New System.Drawing.Point(62, 268)
        Me.TxtO1.Name = "TxtO1"
        Me.TxtO1.ReadOnly = True
        Me.TxtO1.Size = New System.Drawing.Size(60, 22)
        Me.TxtO1.TabIndex = 100
        Me.TxtO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta7
        '
        Me.Txta7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta7.Location = New System.Drawing.Point(127, 241)
        Me.Txta7.Name = "Txta7"
        Me.Txta7.ReadOnly = True
        Me.Txta7.Size = New System.Drawing.Size(60, 22)
        Me.Txta7.TabIndex = 25
        Me.Txta7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta6
        '
        Me.Txta6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta6.Location = New System.Drawing.Point(127, 216)
        Me.Txta6.Name = "Txta6"
        Me.Txta6.ReadOnly = True
        Me.Txta6.Size = New System.Drawing.Size(60, 22)
        Me.Txta6.TabIndex = 24
        Me.Txta6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta5
        '
        Me.Txta5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta5.Location = New System.Drawing.Point(127, 191)
        Me.Txta5.Name = "Txta5"
        Me.Txta5.ReadOnly = True
        Me.Txta5.Size = New System.Drawing.Size(60, 22)
        Me.Txta5.TabIndex = 23
        Me.Txta5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta4
        '
        Me.Txta4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta4.Location = New System.Drawing.Point(127, 165)
        Me.Txta4.Name = "Txta4"
        Me.Txta4.ReadOnly = True
        Me.Txta4.Size = New System.Drawing.Size(60, 22)
        Me.Txta4.TabIndex = 22
        Me.Txta4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta3
        '
        Me.Txta3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta3.Location = New System.Drawing.Point(127, 139)
        Me.Txta3.Name = "Txta3"
        Me.Txta3.ReadOnly = True
        Me.Txta3.Size = New System.Drawing.Size(60, 22)
        Me.Txta3.TabIndex = 21
        Me.Txta3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta2
        '
        Me.Txta2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta2.Location = New System.Drawing.Point(127, 114)
        Me.Txta2.Name = "Txta2"
        Me.Txta2.ReadOnly = True
        Me.Txta2.Size = New System.Drawing.Size(60, 22)
        Me.Txta2.TabIndex = 20
        Me.Txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta1
        '
        Me.Txta1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta1.Location = New System.Drawing.Point(127, 89)
        Me.Txta1.Name = "Txta1"
        Me.Txta1.ReadOnly = True
        Me.Txta1.Size = New System.Drawing.Size(60, 22)
        Me.Txta1.TabIndex = 19
        Me.Txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txta0
        '
        Me.Txta0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txta0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txta0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txta0.Location = New System.Drawing.Point(127, 63)
        Me.Txta0.Name = "Txta0"
        Me.Txta0.ReadOnly = True
        Me.Txta0.Size = New System.Drawing.Size(60, 22)
        Me.Txta0.TabIndex = 18
        Me.Txta0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO2
        '
        Me.TxtO2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO2.Location = New System.Drawing.Point(127, 269)
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.ReadOnly = True
        Me.TxtO2.Size = New System.Drawing.Size(60, 22)
        Me.TxtO2.TabIndex = 81
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk7
        '
        Me.Txtk7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk7.Location = New System.Drawing.Point(193, 241)
        Me.Txtk7.Name = "Txtk7"
        Me.Txtk7.ReadOnly = True
        Me.Txtk7.Size = New System.Drawing.Size(65, 22)
        Me.Txtk7.TabIndex = 41
        Me.Txtk7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk6
        '
        Me.Txtk6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk6.Location = New System.Drawing.Point(193, 216)
        Me.Txtk6.Name = "Txtk6"
        Me.Txtk6.ReadOnly = True
        Me.Txtk6.Size = New System.Drawing.Size(65, 22)
        Me.Txtk6.TabIndex = 40
        Me.Txtk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk5
        '
        Me.Txtk5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk5.Location = New System.Drawing.Point(193, 191)
        Me.Txtk5.Name = "Txtk5"
        Me.Txtk5.ReadOnly = True
        Me.Txtk5.Size = New System.Drawing.Size(65, 22)
        Me.Txtk5.TabIndex = 39
        Me.Txtk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk4
        '
        Me.Txtk4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk4.Location = New System.Drawing.Point(193, 165)
        Me.Txtk4.Name = "Txtk4"
        Me.Txtk4.ReadOnly = True
        Me.Txtk4.Size = New System.Drawing.Size(65, 22)
        Me.Txtk4.TabIndex = 38
        Me.Txtk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk3
        '
        Me.Txtk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk3.Location = New System.Drawing.Point(193, 139)
        Me.Txtk3.Name = "Txtk3"
        Me.Txtk3.ReadOnly = True
        Me.Txtk3.Size = New System.Drawing.Size(65, 22)
        Me.Txtk3.TabIndex = 37
        Me.Txtk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk2
        '
        Me.Txtk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk2.Location = New System.Drawing.Point(193, 114)
        Me.Txtk2.Name = "Txtk2"
        Me.Txtk2.ReadOnly = True
        Me.Txtk2.Size = New System.Drawing.Size(65, 22)
        Me.Txtk2.TabIndex = 36
        Me.Txtk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk1
        '
        Me.Txtk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk1.Location = New System.Drawing.Point(193, 89)
        Me.Txtk1.Name = "Txtk1"
        Me.Txtk1.ReadOnly = True
        Me.Txtk1.Size = New System.Drawing.Size(65, 22)
        Me.Txtk1.TabIndex = 35
        Me.Txtk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txtk0
        '
        Me.Txtk0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Txtk0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtk0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txtk0.Location = New System.Drawing.Point(193, 63)
        Me.Txtk0.Name = "Txtk0"
        Me.Txtk0.ReadOnly = True
        Me.Txtk0.Size = New System.Drawing.Size(65, 22)
        Me.Txtk0.TabIndex = 34
        Me.Txtk0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO3
        '
        Me.TxtO3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO3.Location = New System.Drawing.Point(193, 268)
        Me.TxtO3.Name = "TxtO3"
        Me.TxtO3.ReadOnly = True
        Me.TxtO3.Size = New System.Drawing.Size(65, 22)
        Me.TxtO3.TabIndex = 98
        Me.TxtO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtO4
        '
        Me.TxtO4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtO4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtO4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtO4.Location = New System.Drawing.Point(264, 268)
        Me.TxtO4.Name = "TxtO4"
        Me.TxtO4.ReadOnly = True
        Me.TxtO4.Size = New System.Drawing.Size(65, 22)
        Me.TxtO4.TabIndex = 115
        Me.TxtO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM7
        '
        Me.TxtM7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM7.Location = New System.Drawing.Point(264, 241)
        Me.TxtM7.Name = "TxtM7"
        Me.TxtM7.ReadOnly = True
        Me.TxtM7.Size = New System.Drawing.Size(65, 22)
        Me.TxtM7.TabIndex = 57
        Me.TxtM7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM6
        '
        Me.TxtM6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM6.Location = New System.Drawing.Point(264, 216)
        Me.TxtM6.Name = "TxtM6"
        Me.TxtM6.ReadOnly = True
        Me.TxtM6.Size = New System.Drawing.Size(65, 22)
        Me.TxtM6.TabIndex = 56
        Me.TxtM6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM5
        '
        Me.TxtM5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM5.Location = New System.Drawing.Point(264, 191)
        Me.TxtM5.Name = "TxtM5"
        Me.TxtM5.ReadOnly = True
        Me.TxtM5.Size = New System.Drawing.Size(65, 22)
        Me.TxtM5.TabIndex = 55
        Me.TxtM5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM4
        '
        Me.TxtM4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM4.Location = New System.Drawing.Point(264, 165)
        Me.TxtM4.Name = "TxtM4"
        Me.TxtM4.ReadOnly = True
        Me.TxtM4.Size = New System.Drawing.Size(65, 22)
        Me.TxtM4.TabIndex = 54
        Me.TxtM4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM3
        '
        Me.TxtM3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM3.Location = New System.Drawing.Point(264, 139)
        Me.TxtM3.Name = "TxtM3"
        Me.TxtM3.ReadOnly = True
        Me.TxtM3.Size = New System.Drawing.Size(65, 22)
        Me.TxtM3.TabIndex = 53
        Me.TxtM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM2
        '
        Me.TxtM2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM2.Location = New System.Drawing.Point(264, 114)
        Me.TxtM2.Name = "TxtM2"
        Me.TxtM2.ReadOnly = True
        Me.TxtM2.Size = New System.Drawing.Size(65, 22)
        Me.TxtM2.TabIndex = 52
        Me.TxtM2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM1
        '
        Me.TxtM1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM1.Location = New System.Drawing.Point(264, 89)
        Me.TxtM1.Name = "TxtM1"
        Me.TxtM1.ReadOnly = True
        Me.TxtM1.Size = New System.Drawing.Size(65, 22)
        Me.TxtM1.TabIndex = 51
        Me.TxtM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtM0
        '
        Me.TxtM0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtM0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtM0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TxtM0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TxtM0.Location = New System.Drawing.Point(264, 63)
        Me.TxtM0.Name = "TxtM0"
        Me.TxtM0.ReadOnly = True
        Me.TxtM0.Size = New System.Drawing.Size(65, 22)
        Me.TxtM0.TabIndex = 50
        Me.TxtM0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 131
        Me.Label13.Text = "№8"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(11, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 15)
        Me.Label14.TabIndex = 130
        Me.Label14.Text = "№7"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(10, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 15)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "№6"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 171)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 15)
        Me.Label16.TabIndex = 128
        Me.Label16.Text = "№5"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 15)
        Me.Label11.TabIndex = 127
        Me.Label11.Text = "№4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(11, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 15)
        Me.Label12.TabIndex = 126
        Me.Label12.Text = "№3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "№2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 15)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "№1"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(11, 276)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(43, 15)
        Me.LB7.TabIndex = 140
        Me.LB7.Text = "ハズレ"
        '
        'ZANZAN
        '
        Me.ZANZAN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ZANZAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ZANZAN.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ZANZAN.Location = New System.Drawing.Point(264, 12)
        Me.ZANZAN.Name = "ZANZAN"
        Me.ZANZAN.ReadOnly = True
        Me.ZANZAN.Size = New System.Drawing.Size(60, 22)
        Me.ZANZAN.TabIndex = 1
        Me.ZANZAN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TOTAL
        '
        Me.TOTAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TOTAL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TOTAL.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TOTAL.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TOTAL.Location = New System.Drawing.Point(105, 11)
        Me.TOTAL.Name = "TOTAL"
        Me.TOTAL.ReadOnly = True
        Me.TOTAL.Size = New System.Drawing.Size(60, 22)
        Me.TOTAL.TabIndex = 0
        Me.TOTAL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(188, 15)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(61, 15)
        Me.LB2.TabIndex = 143
        Me.LB2.Text = "残り本数"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(9, 14)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(67, 15)
        Me.LB1.TabIndex = 141
        Me.LB1.Text = "合計本数"
        '
        'LB3
        '
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(62, 45)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(60, 15)
        Me.LB3.TabIndex = 145
        Me.LB3.Text = "本数"
        Me.LB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB4
        '
        Me.LB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB4.Location = New System.Drawing.Point(127, 45)
        Me.LB4.Name = "LB4"
        Me.LB4.Size = New System.Drawing.Size(60, 15)
        Me.LB4.TabIndex = 146
        Me.LB4.Text = "残り"
        Me.LB4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB5
        '
        Me.LB5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(193, 45)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(65, 15)
        Me.LB5.TabIndex = 147
        Me.LB5.Text = "確率"
        Me.LB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB6
        '
        Me.LB6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(264, 45)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(65, 15)
        Me.LB6.TabIndex = 148
        Me.LB6.Text = "任意"
        Me.LB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(242, 323)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 152
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(21, 311)
        Me.CK1.Name = "CK1"
        Me.CK1.Size = New System.Drawing.Size(128, 19)
        Me.CK1.TabIndex = 153
        Me.CK1.Text = "任意確率の使用"
        Me.ToolTip1.SetToolTip(Me.CK1, "任意確率の入力ロックを解除します。")
        Me.CK1.UseVisualStyleBackColor = True
        '
        'LBX1
        '
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX1.Location = New System.Drawing.Point(40, 333)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(53, 15)
        Me.LBX1.TabIndex = 154
        Me.LBX1.Text = "(しない)"
        '
        'S_rnd2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 358)
        Me.Controls.Add(Me.TxtM0)
        Me.Controls.Add(Me.Txtk0)
        Me.Controls.Add(Me.Txta0)
        Me.Controls.Add(Me.TxtS0)
        Me.Controls.Add(Me.LBX1)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.ZANZAN)
        Me.Controls.Add(Me.TOTAL)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TxtO4)
        Me.Controls.Add(Me.TxtM7)
        Me.Controls.Add(Me.TxtM6)
        Me.Controls.Add(Me.TxtM5)
        Me.Controls.Add(Me.TxtM4)
        Me.Controls.Add(Me.TxtM3)
        Me.Controls.Add(Me.TxtM2)
        Me.Controls.Add(Me.TxtM1)
        Me.Controls.Add(Me.TxtO3)
        Me.Controls.Add(Me.Txtk7)
        Me.Controls.Add(Me.Txtk6)
        Me.Controls.Add(Me.Txtk5)
        Me.Controls.Add(Me.Txtk4)
        Me.Controls.Add(Me.Txtk3)
        Me.Controls.Add(Me.Txtk2)
        Me.Controls.Add(Me.Txtk1)
        Me.Controls.Add(Me.TxtO2)
        Me.Controls.Add(Me.Txta7)
        Me.Controls.Add(Me.Txta6)
        Me.Controls.Add(Me.Txta5)
        Me.Controls.Add(Me.Txta4)
        Me.Controls.Add(Me.Txta3)
        Me.Controls.Add(Me.Txta2)
        Me.Controls.Add(Me.Txta1)
        Me.Controls.Add(Me.TxtO1)
        Me.Controls.Add(Me.TxtS7)
        Me.Controls.Add(Me.TxtS6)
        Me.Controls.Add(Me.TxtS5)
        Me.Controls.Add(Me.TxtS4)
        Me.Controls.Add(Me.TxtS3)
        Me.Controls.Add(Me.TxtS2)
        Me.Controls.Add(Me.TxtS1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定1－確率調整"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TxtS7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtS0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO1 As System.Windows.Forms.TextBox
    Friend WithEvents Txta7 As System.Windows.Forms.TextBox
    Friend WithEvents Txta6 As System.Windows.Forms.TextBox
    Friend WithEvents Txta5 As System.Windows.Forms.TextBox
    Friend WithEvents Txta4 As System.Windows.Forms.TextBox
    Friend WithEvents Txta3 As System.Windows.Forms.TextBox
    Friend WithEvents Txta2 As System.Windows.Forms.TextBox
    Friend WithEvents Txta1 As System.Windows.Forms.TextBox
    Friend WithEvents Txta0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk7 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk6 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk5 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk4 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk3 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk2 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk1 As System.Windows.Forms.TextBox
    Friend WithEvents Txtk0 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtO4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM7 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM6 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM5 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM4 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtM0 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents ZANZAN As System.Windows.Forms.TextBox
    Friend WithEvents TOTAL As System.Windows.Forms.TextBox
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
