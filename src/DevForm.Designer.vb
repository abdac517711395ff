Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DevForm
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
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        Me.PIC28 = New System.Windows.Forms.PictureBox()
        Me.PIC33 = New System.Windows.Forms.PictureBox()
        Me.PIC24 = New System.Windows.Forms.PictureBox()
        Me.PIC22 = New System.Windows.Forms.PictureBox()
        Me.PIC14 = New System.Windows.Forms.PictureBox()
        Me.PIC13 = New System.Windows.Forms.PictureBox()
        Me.PIC12 = New System.Windows.Forms.PictureBox()
        Me.PIC11 = New System.Windows.Forms.PictureBox()
        Me.PIC10 = New System.Windows.Forms.PictureBox()
        Me.PIC09 = New System.Windows.Forms.PictureBox()
        Me.PIC08 = New System.Windows.Forms.PictureBox()
        Me.PIC07 = New System.Windows.Forms.PictureBox()
        Me.PIC06 = New System.Windows.Forms.PictureBox()
        Me.PIC05 = New System.Windows.Forms.PictureBox()
        Me.PIC04 = New System.Windows.Forms.PictureBox()
        Me.PIC03 = New System.Windows.Forms.PictureBox()
        Me.PIC02 = New System.Windows.Forms.PictureBox()
        Me.PIC01 = New System.Windows.Forms.PictureBox()
        Me.BT3 = New System.Windows.Forms.Button()
        Me.BT4 = New System.Windows.Forms.Button()
        Me.BT5 = New System.Windows.Forms.Button()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.BT6 = New System.Windows.Forms.Button()
        Me.PIC21 = New System.Windows.Forms.PictureBox()
        Me.PIC20 = New System.Windows.Forms.PictureBox()
        Me.PIC19 = New System.Windows.Forms.PictureBox()
        Me.PIC18 = New System.Windows.Forms.PictureBox()
        Me.PIC17 = New System.Windows.Forms.PictureBox()
        Me.PIC16 = New System.Windows.Forms.PictureBox()
        Me.PIC15 = New System.Windows.Forms.PictureBox()
        Me.PIC23 = New System.Windows.Forms.PictureBox()
        Me.PIC25 = New System.Windows.Forms.PictureBox()
        Me.PIC26 = New System.Windows.Forms.PictureBox()
        Me.PIC27 = New System.Windows.Forms.PictureBox()
        Me.PIC29 = New System.Windows.Forms.PictureBox()
        Me.PIC30 = New System.Windows.Forms.PictureBox()
        Me.PIC31 = New System.Windows.Forms.PictureBox()
        Me.PIC32 = New System.Windows.Forms.PictureBox()
        CType(Me.PIC28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BT1
        '
        Me.BT1.Location = New System.Drawing.Point(386, 499)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(40, 32)
        Me.BT1.TabIndex = 1
        Me.BT1.Text = "BT1"
        Me.BT1.UseVisualStyleBackColor = True
        Me.BT1.Visible = False
        '
        'BT2
        '
        Me.BT2.Location = New System.Drawing.Point(432, 499)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(40, 32)
        Me.BT2.TabIndex = 4
        Me.BT2.Text = "ImgSAVE"
        Me.BT2.UseVisualStyleBackColor = True
        Me.BT2.Visible = False
        '
        'PIC28
        '
        Me.PIC28.Image = My.Resources.Resources.trans7
        Me.PIC28.Location = New System.Drawing.Point(530, 297)
        Me.PIC28.Name = "PIC28"
        Me.PIC28.Size = New System.Drawing.Size(80, 80)
        Me.PIC28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC28.TabIndex = 22
        Me.PIC28.TabStop = False
        '
        'PIC33
        '
        Me.PIC33.Location = New System.Drawing.Point(178, 481)
        Me.PIC33.Name = "PIC33"
        Me.PIC33.Size = New System.Drawing.Size(100, 50)
        Me.PIC33.TabIndex = 33
        Me.PIC33.TabStop = False
        '
        'PIC24
        '
        Me.PIC24.Image = My.Resources.Resources.failsl
        Me.PIC24.Location = New System.Drawing.Point(187, 297)
        Me.PIC24.Name = "PIC24"
        Me.PIC24.Size = New System.Drawing.Size(80, 80)
        Me.PIC24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC24.TabIndex = 20
        Me.PIC24.TabStop = False
        '
        'PIC22
        '
        Me.PIC22.Image = My.Resources.Resources.backg
        Me.PIC22.Location = New System.Drawing.Point(15, 297)
        Me.PIC22.Name = "PIC22"
        Me.PIC22.Size = New System.Drawing.Size(80, 80)
        Me.PIC22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC22.TabIndex = 19
        Me.PIC22.TabStop = False
        '
        'PIC14
        '
        Me.PIC14.Image = My.Resources.Resources.w7
        Me.PIC14.Location = New System.Drawing.Point(530, 125)
        Me.PIC14.Name = "PIC14"
        Me.PIC14.Size = New System.Drawing.Size(80, 80)
        Me.PIC14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC14.TabIndex = 18
        Me.PIC14.TabStop = False
        '
        'PIC13
        '
        Me.PIC13.Image = My.Resources.Resources.w6
        Me.PIC13.Location = New System.Drawing.Point(444, 125)
        Me.PIC13.Name = "PIC13"
        Me.PIC13.Size = New System.Drawing.Size(80, 80)
        Me.PIC13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC13.TabIndex = 17
        Me.PIC13.TabStop = False
        '
        'PIC12
        '
        Me.PIC12.Image = My.Resources.Resources.w5
        Me.PIC12.Location = New System.Drawing.Point(358, 125)
        Me.PIC12.Name = "PIC12"
        Me.PIC12.Size = New System.Drawing.Size(80, 80)
        Me.PIC12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC12.TabIndex = 16
        Me.PIC12.TabStop = False
        '
        'PIC11
        '
        Me.PIC11.Image = My.Resources.Resources.w4
        Me.PIC11.Location = New System.Drawing.Point(273, 125)
        Me.PIC11.Name = "PIC11"
        Me.PIC11.Size = New System.Drawing.Size(80, 80)
        Me.PIC11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC11.TabIndex = 15
        Me.PIC11.TabStop = False
        '
        'PIC10
        '
        Me.PIC10.Image = My.Resources.Resources.w3
        Me.PIC10.Location = New System.Drawing.Point(187, 125)
        Me.PIC10.Name = "PIC10"
        Me.PIC10.Size = New System.Drawing.Size(80, 80)
        Me.PIC10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC10.TabIndex = 14
        Me.PIC10.TabStop = False
        '
        'PIC09
        '
        Me.PIC09.Image = My.Resources.Resources.w2
        Me.PIC09.Location = New System.Drawing.Point(101, 125)
        Me.PIC09.Name = "PIC09"
        Me.PIC09.Size = New System.Drawing.Size(80, 80)
        Me.PIC09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC09.TabIndex = 13
        Me.PIC09.TabStop = False
        '
        'PIC08
        '
        Me.PIC08.Image = My.Resources.Resources.w1
        Me.PIC08.Location = New System.Drawing.Point(15, 125)
        Me.PIC08.Name = "PIC08"
        Me.PIC08.Size = New System.Drawing.Size(80, 80)
        Me.PIC08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC08.TabIndex = 12
        Me.PIC08.TabStop = False
        '
        'PIC07
        '
        Me.PIC07.Image = My.Resources.Resources.d7
        Me.PIC07.Location = New System.Drawing.Point(530, 39)
        Me.PIC07.Name = "PIC07"
        Me.PIC07.Size = New System.Drawing.Size(80, 80)
        Me.PIC07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC07.TabIndex = 11
        Me.PIC07.TabStop = False
        '
        'PIC06
        '
        Me.PIC06.Image = My.Resources.Resources.d6
        Me.PIC06.Location = New System.Drawing.Point(444, 39)
        Me.PIC06.Name = "PIC06"
        Me.PIC06.Size = New System.Drawing.Size(80, 80)
        Me.PIC06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC06.TabIndex = 10
        Me.PIC06.TabStop = False
        '
        'PIC05
        '
        Me.PIC05.Image = My.Resources.Resources.d5
        Me.PIC05.Location = New System.Drawing.Point(358, 39)
        Me.PIC05.Name = "PIC05"
        Me.PIC05.Size = New System.Drawing.Size(80, 80)
        Me.PIC05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC05.TabIndex = 9
        Me.PIC05.TabStop = False
        '
        'PIC04
        '
        Me.PIC04.Image = My.Resources.Resources.d4
        Me.PIC04.Location = New System.Drawing.Point(273, 39)
        Me.PIC04.Name = "PIC04"
        Me.PIC04.Size = New System.Drawing.Size(80, 80)
        Me.PIC04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC04.TabIndex = 8
        Me.PIC04.TabStop = False
        '
        'PIC03
        '
        Me.PIC03.Image = My.Resources.Resources.d3
        Me.PIC03.Location = New System.Drawing.Point(187, 39)
        Me.PIC03.Name = "PIC03"
        Me.PIC03.Size = New System.Drawing.Size(80, 80)
        Me.PIC03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC03.TabIndex = 7
        Me.PIC03.TabStop = False
        '
        'PIC02
        '
        Me.PIC02.Image = My.Resources.Resources.d2
        Me.PIC02.Location = New System.Drawing.Point(101, 39)
        Me.PIC02.Name = "PIC02"
        Me.PIC02.Size = New System.Drawing.Size(80, 80)
        Me.PIC02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC02.TabIndex = 6
        Me.PIC02.TabStop = False
        '
        'PIC01
        '
        Me.PIC01.Image = My.Resources.Resources.d1
        Me.PIC01.Location = New System.Drawing.Point(15, 39)
        Me.PIC01.Name = "PIC01"
        Me.PIC01.Size = New System.Drawing.Size(80, 80)
        Me.PIC01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC01.TabIndex = 5
        Me.PIC01.TabStop = False
        '
        'BT3
        '
        Me.BT3.Location = New System.Drawing.Point(478, 499)
        Me.BT3.Name = "BT3"
        Me.BT3.Size = New System.Drawing.Size(40, 32)
        Me.BT3.TabIndex = 28
        Me.BT3.Text = "KanMake"
        Me.BT3.UseVisualStyleBackColor = True
        Me.BT3.Visible = False
        '
        'BT4
        '
        Me.BT4.Location = New System.Drawing.Point(524, 499)
        Me.BT4.Name = "BT4"
        Me.BT4.Size = New System.Drawing.Size(40, 32)
        Me.BT4.TabIndex = 29
        Me.BT4.Text = "WavSAVE"
        Me.BT4.UseVisualStyleBackColor = True
        Me.BT4.Visible = False
        '
        'BT5
        '
        Me.BT5.Location = New System.Drawing.Point(570, 499)
        Me.BT5.Name = "BT5"
        Me.BT5.Size = New System.Drawing.Size(40, 32)
        Me.BT5.TabIndex = 30
        Me.BT5.Text = "CLOSE"
        Me.BT5.UseVisualStyleBackColor = True
        Me.BT5.Visible = False
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 9)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(33, 15)
        Me.LB1.TabIndex = 31
        Me.LB1.Text = "LB1"
        '
        'BT6
        '
        Me.BT6.Location = New System.Drawing.Point(570, 461)
        Me.BT6.Name = "BT6"
        Me.BT6.Size = New System.Drawing.Size(40, 32)
        Me.BT6.TabIndex = 32
        Me.BT6.Text = "ICOSAVE"
        Me.BT6.UseVisualStyleBackColor = True
        Me.BT6.Visible = False
        '
        'PIC21
        '
        Me.PIC21.Image = My.Resources.Resources.w7_en
        Me.PIC21.Location = New System.Drawing.Point(530, 211)
        Me.PIC21.Name = "PIC21"
        Me.PIC21.Size = New System.Drawing.Size(80, 80)
        Me.PIC21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC21.TabIndex = 40
        Me.PIC21.TabStop = False
        '
        'PIC20
        '
        Me.PIC20.Image = My.Resources.Resources.w6_en
        Me.PIC20.Location = New System.Drawing.Point(444, 211)
        Me.PIC20.Name = "PIC20"
        Me.PIC20.Size = New System.Drawing.Size(80, 80)
        Me.PIC20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC20.TabIndex = 39
        Me.PIC20.TabStop = False
        '
        'PIC19
        '
        Me.PIC19.Image = My.Resources.Resources.w5_en
        Me.PIC19.Location = New System.Drawing.Point(358, 211)
        Me.PIC19.Name = "PIC19"
        Me.PIC19.Size = New System.Drawing.Size(80, 80)
        Me.PIC19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC19.TabIndex = 38
        Me.PIC19.TabStop = False
        '
        'PIC18
        '
        Me.PIC18.Image = My.Resources.Resources.w4_en
        Me.PIC18.Location = New System.Drawing.Point(273, 211)
        Me.PIC18.Name = "PIC18"
        Me.PIC18.Size = New System.Drawing.Size(80, 80)
        Me.PIC18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC18.TabIndex = 37
        Me.PIC18.TabStop = False
        '
        'PIC17
        '
        Me.PIC17.Image = My.Resources.Resources.w3_en
        Me.PIC17.Location = New System.Drawing.Point(187, 211)
        Me.PIC17.Name = "PIC17"
        Me.PIC17.Size = New System.Drawing.Size(80, 80)
        Me.PIC17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC17.TabIndex = 36
        Me.PIC17.TabStop = False
        '
        'PIC16
        '
        Me.PIC16.Image = My.Resources.Resources.w2_en
        Me.PIC16.Location = New System.Drawing.Point(101, 211)
        Me.PIC16.Name = "PIC16"
        Me.PIC16.Size = New System.Drawing.Size(80, 80)
        Me.PIC16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC16.TabIndex = 35
        Me.PIC16.TabStop = False
        '
        'PIC15
        '
        Me.PIC15.Image = My.Resources.Resources.w1_en
        Me.PIC15.Location = New System.Drawing.Point(15, 211)
        Me.PIC15.Name = "PIC15"
        Me.PIC15.Size = New System.Drawing.Size(80, 80)
        Me.PIC15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC15.TabIndex = 34
        Me.PIC15.TabStop = False
        '
        'PIC23
        '
        Me.PIC23.Image = My.Resources.Resources.backg_en
        Me.PIC23.Location = New System.Drawing.Point(101, 297)
        Me.PIC23.Name = "PIC23"
        Me.PIC23.Size = New System.Drawing.Size(80, 80)
        Me.PIC23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC23.TabIndex = 41
        Me.PIC23.TabStop = False
        '
        'PIC25
        '
        Me.PIC25.Image = My.Resources.Resources.failsl_en
        Me.PIC25.Location = New System.Drawing.Point(272, 297)
        Me.PIC25.Name = "PIC25"
        Me.PIC25.Size = New System.Drawing.Size(80, 80)
        Me.PIC25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC25.TabIndex = 42
        Me.PIC25.TabStop = False
        '
        'PIC26
        '
        Me.PIC26.Image = My.Resources.Resources.failcl
        Me.PIC26.Location = New System.Drawing.Point(358, 297)
        Me.PIC26.Name = "PIC26"
        Me.PIC26.Size = New System.Drawing.Size(80, 80)
        Me.PIC26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC26.TabIndex = 43
        Me.PIC26.TabStop = False
        '
        'PIC27
        '
        Me.PIC27.Image = My.Resources.Resources.failcl_en
        Me.PIC27.Location = New System.Drawing.Point(444, 297)
        Me.PIC27.Name = "PIC27"
        Me.PIC27.Size = New System.Drawing.Size(80, 80)
        Me.PIC27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC27.TabIndex = 44
        Me.PIC27.TabStop = False
        '
        'PIC29
        '
        Me.PIC29.Image = My.Resources.Resources.neko1
        Me.PIC29.Location = New System.Drawing.Point(15, 383)
        Me.PIC29.Name = "PIC29"
        Me.PIC29.Size = New System.Drawing.Size(80, 80)
        Me.PIC29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC29.TabIndex = 45
        Me.PIC29.TabStop = False
        '
        'PIC30
        '
        Me.PIC30.Image = My.Resources.Resources.neko2
        Me.PIC30.Location = New System.Drawing.Point(101, 383)
        Me.PIC30.Name = "PIC30"
        Me.PIC30.Size = New System.Drawing.Size(80, 80)
        Me.PIC30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC30.TabIndex = 46
        Me.PIC30.TabStop = False
        '
        'PIC31
        '
        Me.PIC31.Image = My.Resources.Resources.neko3
        Me.PIC31.Location = New System.Drawing.Point(187, 383)
        Me.PIC31.Name = "PIC31"
        Me.PIC31.Size = New System.Drawing.Size(80, 80)
        Me.PIC31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC31.TabIndex = 47
        Me.PIC31.TabStop = False
        '
        'PIC32
        '
        Me.PIC32.Image = My.Resources.Resources.neko4
        Me.PIC32.Location = New System.Drawing.Point(273, 383)
        Me.PIC32.Name = "PIC32"
        Me.PIC32.Size = New System.Drawing.Size(80, 80)
        Me.PIC32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC32.TabIndex = 48
        Me.PIC32.TabStop = False
        '
        'DevForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.PIC32)
        Me.Controls.Add(Me.PIC31)
        Me.Controls.Add(Me.PIC30)
        Me.Controls.Add(Me.PIC29)
        Me.Controls.Add(Me.PIC27)
        Me.Controls.Add(Me.PIC26)
        Me.Controls.Add(Me.PIC25)
        Me.Controls.Add(Me.PIC23)
        Me.Controls.Add(Me.PIC21)
        Me.Controls.Add(Me.PIC20)
        Me.Controls.Add(Me.PIC19)
        Me.Controls.Add(Me.PIC18)
        Me.Controls.Add(Me.PIC17)
        Me.Controls.Add(Me.PIC16)
        Me.Controls.Add(Me.PIC15)
        Me.Controls.Add(Me.BT6)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.BT5)
        Me.Controls.Add(Me.BT4)
        Me.Controls.Add(Me.BT3)
        Me.Controls.Add(Me.PIC28)
        Me.Controls.Add(Me.PIC33)
        Me.Controls.Add(Me.PIC24)
        Me.Controls.Add(Me.PIC22)
        Me.Controls.Add(Me.PIC14)
        Me.Controls.Add(Me.PIC13)
        Me.Controls.Add(Me.PIC12)
        Me.Controls.Add(Me.PIC11)
        Me.Controls.Add(Me.PIC10)
        Me.Controls.Add(Me.PIC09)
        Me.Controls.Add(Me.PIC08)
        Me.Controls.Add(Me.PIC07)
        Me.Controls.Add(Me.PIC06)
        Me.Controls.Add(Me.PIC05)
        Me.Controls.Add(Me.PIC04)
        Me.Controls.Add(Me.PIC03)
        Me.Controls.Add(Me.PIC02)
        Me.Controls.Add(Me.PIC01)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.BT1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DevForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ初期設定"
        CType(Me.PIC28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BT1 As Button
    Friend WithEvents BT2 As Button
    Friend WithEvents PIC01 As PictureBox
    Friend WithEvents PIC02 As PictureBox
    Friend WithEvents PIC04 As PictureBox
    Friend WithEvents PIC03 As PictureBox
    Friend WithEvents PIC07 As PictureBox
    Friend WithEvents PIC06 As PictureBox
    Friend WithEvents PIC05 As PictureBox
    Friend WithEvents PIC14 As PictureBox
    Friend WithEvents PIC13 As PictureBox
    Friend WithEvents PIC12 As PictureBox
    Friend WithEvents PIC11 As PictureBox
    Friend WithEvents PIC10 As PictureBox
    Friend WithEvents PIC09 As PictureBox
    Friend WithEvents PIC08 As PictureBox
    Friend WithEvents PIC28 As PictureBox
    Friend WithEvents PIC33 As PictureBox
    Friend WithEvents PIC24 As PictureBox
    Friend WithEvents PIC22 As PictureBox
    Friend WithEvents BT3 As Button
    Friend WithEvents BT4 As Button
    Friend WithEvents BT5 As Button
    Friend WithEvents LB1 As Label
    Friend WithEvents BT6 As Button
    Friend WithEvents PIC21 As PictureBox
    Friend WithEvents PIC20 As PictureBox
    Friend WithEvents PIC19 As PictureBox
    Friend WithEvents PIC18 As PictureBox
    Friend WithEvents PIC17 As PictureBox
    Friend WithEvents PIC16 As PictureBox
    Friend WithEvents PIC15 As PictureBox
    Friend WithEvents PIC23 As PictureBox
    Friend WithEvents PIC25 As PictureBox
    Friend WithEvents PIC26 As PictureBox
    Friend WithEvents PIC27 As PictureBox
    Friend WithEvents PIC29 As PictureBox
    Friend WithEvents PIC30 As PictureBox
    Friend WithEvents PIC31 As PictureBox
    Friend WithEvents PIC32 As PictureBox
End Class
