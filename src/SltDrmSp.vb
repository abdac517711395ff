''' <summary>
''' Spins three drum strips in a window and times them, either to tune the drum speed automatically
''' or to run speed tests. Load reads the settings, builds the speed tables and the layout, then
''' arms DispTmr. The timer's single tick runs MainRoll, which repeats DRM_Start until RollOk is set
''' or FcEnd asks to quit. Each DRM_Start run resets the targets and calls DrmMovAct (modes 0 to 2:
''' all drums together, timed) or DrmMovAct2 (mode 3: staggered start and stop), then DRM_Stop,
''' which stores the chosen speed and closes the form once a run is accepted. The loops move the
''' PictureBoxes by changing Top each tick and call Application.DoEvents, so key presses and timer
''' ticks are handled only between steps; FcEnd, RollOk, RollLV and the NTop positions are the state
''' they share.
''' </summary>
Public Class SltDrmSp

    Private frgCtrl As Boolean          'キー操作フラグ

    ''' <summary>
    ''' Set by DRM_Start for the length of a run and cleared by DRM_Stop; DRM_Start ignores calls
    ''' while it is True.
    ''' </summary>
    Private DRMACT As Boolean           'ドラム中フラグ
    Private DRMSTR As Long              'ドラム開始時刻
    ''' <summary>
    ''' Raised by the wrap counter in the move loops once drum 1 has made enough laps; level 4 of
    ''' each loop waits for it before braking. DRM_Stop clears it.
    ''' </summary>
    Private DRMSTP As Boolean           '停止指令フラグ
    Private DRMSTP2 As Boolean          'ドラム２停止指令フラグ
    Private DRMSTP3 As Boolean          'ドラム３停止指令フラグ
    Private TyuNum As Long              '中押し引込数

    Private REACH_STP As Boolean        'リーチ目停止フラグ



    ''' <summary>
    ''' SD1 to SD3 are the 1-based target symbols the move loops stop drums 1 to 3 on; Data_cr sets
    ''' them all to 1 before each run.
    ''' </summary>
    Private SD1 As Integer              '絵柄数
    Private SD2 As Integer              '絵柄数
    Private SD3 As Integer              '絵柄数
    Private SX1 As Integer              '次の絵柄数
    Private SX2 As Integer              '次の絵柄数
    Private SX3 As Integer              '次の絵柄数
    Private SDnum As Integer            '制御数
    Private SDD1 As Integer             '絵柄数
    Private SDD2 As Integer             '絵柄数
    Private SDD3 As Integer             '絵柄数
    Private 回転時間 As Long

    Private TEST_cnt As Integer

    ''' <summary>
    ''' Number of laps of drum 1 before braking may begin in DrmMovAct; it is set in Load from
    ''' Drm_suu.
    ''' </summary>
    Private RollMax As Integer

    ''' <summary>
    ''' Prompt text last chosen by BOTHYO; the move loops compare against it so that each prompt is
    ''' issued once per phase.
    ''' </summary>
    Private BotNow As String


    ''' <summary>
    ''' Start and stop tick counts from timeGetTime (milliseconds) and the elapsed seconds of a run;
    ''' they are declared without a type, so they hold Object values.
    ''' </summary>
    Private 開始
    Private 停止
    Private 経過
    Private 開始2
    Private 停止2
    Private 経過2
    Private 開始BT2
    Private 開始BT3
    Private 経過BT2
    Private 経過BT3
    Private WaitDM As Double

    ''' <summary>
    ''' Current Top of each drum PictureBox in pixels. It only decreases while spinning (the strip
    ''' moves up) and is folded back by HeGK when it passes -HeGK.
    ''' </summary>
    Private NTop1 As Long
    Private NTop2 As Long
    Private NTop3 As Long
    ''' <summary>
    ''' Pixels subtracted from each NTop per tick, that is, the current speed; Single so that
    ''' braking can use fractions such as TopSpeed1 / 8.
    ''' </summary>
    Private NTopAdd1 As Single
    Private NTopAdd2 As Single
    Private NTopAdd3 As Single

    ''' <summary>
    ''' HeGK is one full lap of a strip (DRM_H × Drm_suu) and HeSig is one symbol cell height; both
    ''' are set in GamenSet_BOX.
    ''' </summary>
    Private HeGK As Long
    Private HeSig As Single
    ''' <summary>
    ''' Top speed of each drum in pixels per tick, from 10 × cell height / speed setting, so a
    ''' larger setting means a smaller step.
    ''' </summary>
    Private TopSpeed1 As Integer
    Private TopSpeed2 As Integer
    Private TopSpeed3 As Integer

    ''' <summary>
    ''' Ticks since DrmMovAct2 started; used to stagger the start of drums 2 and 3 by 動作間隔 ticks
    ''' each.
    ''' </summary>
    Private NextDrmMovCnt As Integer
    Private TopSH As Integer
    ''' <summary>
    ''' Speed added per tick while DrmMovAct2 accelerates; GamenSet_BOX replaces a zero with 1.
    ''' </summary>
    Private TopINC As Single
    Private TopDEC As Single


    ''' <summary>
    ''' Vdat(k) is the Top at which symbol k rests in the window, and Hdat(k) is the Top at which
    ''' cell k starts at the window top. Both are filled in GamenSet_BOX for k = 1 to Drm_suu, so
    ''' Drm_suu must not exceed 16.
    ''' </summary>
    Private Vdat(16) As Long
    Private Hdat(16) As Long
    ''' <summary>
    ''' Phase number of the move loops' state machine. Each tick runs only the matching case, and
    ''' most cases advance it once their distance test passes.
    ''' </summary>
    Private DrmActLevel As Integer
    Private StopPT As Integer
    Private RealSD As Integer
    Private DummySD As Integer
    ''' <summary>
    ''' Abort request, set by Escape or by a missing drum image. The move loops test it each tick,
    ''' and MainRoll and DRM_Start close the form or leave when it is True.
    ''' </summary>
    Private FcEnd As Boolean
    Private PreSD1 As Integer
    Private PreSD2 As Integer
    Private PreSD3 As Integer

    Private WakuCnt As Integer
    Private WakuFLG As Integer
    Private SndWait As Integer
    Private DrmForw As Integer


    Private MltNo As Int16
    Private XOD2 As String
    Private XOD3 As String
    Private XOD4 As String
    Private shot1 As Int16
    Private shot2 As Int16
    Private shot3 As Int16

    Private wkx1 As Single
    Private wkx2 As Single
    Private wky1 As Single
    Private wky2 As Single

    Private PtFlg As Int16

    ''' <summary>
    ''' Laps of drum 1 counted by the move loops; DrmMovAct divides the run time by it, and it is
    ''' reset to 0 whenever DrmMovAct changes RollLV.
    ''' </summary>
    Private RollCnt As Integer
    Private RollChkCnt As Int16
    ''' <summary>
    ''' Index 1 to 10 into RollWait and TopSp. It starts at 5, and DrmMovAct moves it by one step
    ''' per rejected run; a lower level means a shorter tick wait and a larger step.
    ''' </summary>
    Private RollLV As Int16
    ''' <summary>
    ''' RollWait(n) is the wait passed to TMwaitMM each tick and TopSp(n) is the speed setting at
    ''' level n; both are filled in Load, and index 0 is not set.
    ''' </summary>
    Private RollWait(10) As Int16
    Private TopSp(10) As Int16
    ''' <summary>
    ''' Measured seconds per symbol cell from the last DrmMovAct run.
    ''' </summary>
    Private Rolltm As Single
    ''' <summary>
    ''' True once a run is accepted; it ends MainRoll's loop and lets DRM_Stop store the values and
    ''' close the form.
    ''' </summary>
    Private RollOk As Boolean
    ''' <summary>
    ''' RollCKL is set after the level was lowered for being slow, and RollCKH after it was raised
    ''' for being fast. Once both are set, the next change is accepted, which ends any back and
    ''' forth between two levels.
    ''' </summary>
    Private RollCKL As Boolean
    Private RollCKH As Boolean

    ''' <summary>
    ''' Step in pixels per tick at each level, shown in LHYO2; Load caps it at about a third of a
    ''' cell.
    ''' </summary>
    Private TopSPHyo(10) As Integer

    ''' <summary>
    ''' The three drum PictureBoxes Drmg0 to Drmg2, collected by name in Load so the code can handle
    ''' them by index.
    ''' </summary>
    Private DRMG() As PictureBox = New PictureBox(2) {}

    ''' <summary>
    ''' The ShowCursor(-1) call pairs with the extra ShowCursor(0) that Load makes when the mouse is
    ''' not used, raising the Win32 display counter again so the pointer returns.
    ''' </summary>
    Private Sub SltDrmSp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        '-----サウンド停止
        If 音使用 Then
            SndSTP()
        End If

        '-----ハードウェアカーソル消去
        If マウス使用 = False Then
            Dim RET As Long
            RET = ShowCursor(-1)
        End If

        Dispose()

    End Sub

    ''' <summary>
    ''' KeyPreview is set in Load, so Escape reaches here whatever control has focus. During a run
    ''' it is processed inside the move loops' DoEvents calls, and the loops then see FcEnd and
    ''' stop.
    ''' </summary>
    Private Sub SltDrmSp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        '-----ESCで強制終了
        If e.KeyCode = Keys.Escape Then
            ' Modes 2 and above are tests and the lower modes are automatic setting, hence the two
            ' different messages.
            If DrmTstMode >= 2 Then
                Dim t As Long
                If CltureFlg Then
                    t = MsgBox("Abort test!", vbInformation, "Break")
                Else
                    t = MsgBox("テストを中止します！", vbInformation, "中断")
                End If
            Else
                Dim t As Long
                If CltureFlg Then
                    t = MsgBox("Cancel automatic setting!", vbInformation, "Break")
                Else
                    t = MsgBox("自動設定を中止します！", vbInformation, "中断")

                End If

            End If

            ' FcEnd must be set before Close, so that the running loop and MainRoll leave instead
            ' of starting another run.
            FcEnd = True
            Me.Close()
        Else

        End If

    End Sub


    ''' <summary>
    ''' Order matters here: settings are read before the layout uses DRM_W and DRM_H, GAMEN_SET_MAIN
    ''' sizes PicBack before GamenSet_BOX builds the strips and Vdat, and ImgSetInit needs Vdat.
    ''' DispTmr is enabled last, so the first run starts only after loading.
    ''' </summary>
    Private Sub SltDrmSp_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim RET As Long
        Dim cnt As Integer
        Dim nam As String
        Dim FLEN As Long
        Dim TPHYOMAX As Integer

        Me.KeyPreview = True                                                '--キープレビュー
        PtFlg = 0                                                           '--ダブルバッファフラグ

        '-----ダブルバッファ指定
        Me.DoubleBuffered = True

        '-----ハードウェアカーソル消去
        RET = ShowCursor(-1)
        ' ShowCursor changes the Win32 display counter by one. The -1 call above and this 0 call
        ' cancel out, and the extra 0 call below hides the pointer when mouse use is off.
        RET = ShowCursor(0)

        '-----マウス使用
        If マウス使用 = False Then
            RET = ShowCursor(0)
        End If

        For cnt = 0 To 2
            nam = "Drmg" & cnt
            ' Me.Controls looks controls up by name, so the drums must still be direct children of
            ' the form at this point; they are reparented to PicBack just after.
            DRMG(cnt) = CType(Me.Controls(nam), PictureBox)

        Next cnt

        ' With PicBack as parent, each drum's Top and Left are relative to PicBack, and PicBack
        ' clips each strip to its window of one and a half cells.
        Drmg0.Parent = PicBack
        Drmg1.Parent = PicBack
        Drmg2.Parent = PicBack
        FcEnd = False

        Data_Init()
        KanriRead()
        KanRead1()
        KanRead3()
        KanRead5()
        KanRead7()
        KanRead9()
        KanReadA()
        KanReadB()
        KanReadG()
        KanReadH()
        RndSetRead()
        UsrRndRead()

        ' When DrmSizeA is False, the drums use a square cell of DrmSizeValue pixels instead of
        ' the current DRM_W and DRM_H.
        If DrmSizeA = False Then
            DRM_W = DrmSizeValue
            DRM_H = DrmSizeValue

        End If


        FLEN = FileLen(SllotSagyouFolder & "\drmwork.bmp")
        ' Dir returns an empty string when the image is absent. FcEnd then makes the first run
        ' leave at once, and DRM_Start closes the form.
        If Dir(SllotSagyouFolder & "\drmwork.bmp") = "" Then

            If CltureFlg Then
                RET = MsgBox("Drum image is not set!", vbCritical, "ERROR")
            Else
                RET = MsgBox("ドラム画像がセットされていません！", vbCritical, "ERROR")

            End If
            FcEnd = True
        End If
        '----------------------------------------------
        'トップスピードの表(基準は30dotぐらい：）
        TopSp(1) = 20
        TopSp(2) = 24
        TopSp(3) = 28
        TopSp(4) = 32
        TopSp(5) = 36
        TopSp(6) = 40
        TopSp(7) = 44
        TopSp(8) = 48
        TopSp(9) = 52
        TopSp(10) = 56

        ' TopSPHyo(n) = 10 × DRM_H / TopSp(n) is the step per tick at level n; for example, DRM_H
        ' 120 and TopSp(5) 36 give 33 pixels.
        For cnt = 1 To 10
            TopSPHyo(cnt) = 10 * DRM_H / TopSp(cnt)
        Next cnt
        ' TPHYOMAX caps the step at about a third of a cell. With DRM_H 120 it is 40, so TopSp(1)
        ' 20 (step 60), TopSp(2) 24 (step 50) and TopSp(3) 28 (step about 43) are cut to step 40,
        ' and their TopSp is rewritten to 30. A step below one cell cannot jump over the cell-wide
        ' window that braking level 6 tests.
        TPHYOMAX = Int(0.5 + DRM_H / 3)

        For cnt = 1 To 10
            If TopSPHyo(cnt) > TPHYOMAX Then
                TopSPHyo(cnt) = TPHYOMAX
                TopSp(cnt) = 10 * DRM_H / TPHYOMAX
            End If
        Next cnt

        GAMEN_SET_MAIN()
        GamenSet_BOX()
        ImgSetInit()

        DispTmr.Enabled = False


        ' Fewer laps are run as the symbol count grows, which keeps the number of cells passed
        ' comparable: 4 symbols give 6 laps (24 cells), and 16 symbols give 1 lap (16 cells).
        Select Case Drm_suu
            Case 4
                RollMax = 6
            Case 5
                RollMax = 5
            Case 6
                RollMax = 4
            Case 7
                RollMax = 3
            Case 8
                RollMax = 3
            Case 9
                RollMax = 2
            Case 10
                RollMax = 2
            Case 11
                RollMax = 2
            Case 12
                RollMax = 2
            Case 13
                RollMax = 1
            Case 14
                RollMax = 1
            Case 15
                RollMax = 1
            Case 16
                RollMax = 1

        End Select

        ' Automatic setting always starts from the middle level, 5.
        RollLV = 5


        ' RollWait grows with the level, as TopSp does, so higher levels are slower on both
        ' counts: a longer wait and a smaller step.
        RollWait(1) = 3
        RollWait(2) = 5
        RollWait(3) = 9
        RollWait(4) = 11
        RollWait(5) = 13
        RollWait(6) = 14
        RollWait(7) = 15
        RollWait(8) = 17
        RollWait(9) = 19
        RollWait(10) = 21

        RollOk = False

        RollCnt = 0
        If DrmTstMode <= 1 Then

            If CltureFlg Then
                LHYO1.Text = "Operating Time  : *.*** SEC  /  標準設定 0.1 SEC  (Passing time per drum)"
                LHYO2.Text = "Rotational interval : " & RollWait(RollLV) & "  /  Top speed : " & Format(TopSPHyo(RollLV), "#") & "DOT"
            Else
                LHYO1.Text = "動作時間 : *.*** SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)"
                LHYO2.Text = "回転間隔 : " & RollWait(RollLV) & "  /  トップスピード : " & Format(TopSPHyo(RollLV), "#") & "DOT"
            End If

        End If

        ' Mode 2 shows the step derived from the stored 最高速度1 rather than the level table, since
        ' its runs use the stored speeds.
        If DrmTstMode = 2 Then

            If CltureFlg Then
                LHYO1.Text = "Operating Time : *.*** SEC  /  Standard setting 0.1 SEC  (Passing time per drum)  Test mode"
                LHYO2.Text = "Rotational interval : " & RollWait(RollLV) & "  /  Top speed : " & Format(10 * DRM_H / 最高速度1, "#") & "DOT"

            Else
                LHYO1.Text = "動作時間 : *.*** SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)  テストモード"
                LHYO2.Text = "回転間隔 : " & RollWait(RollLV) & "  /  トップスピード : " & Format(10 * DRM_H / 最高速度1, "#") & "DOT"

            End If

            LHYO3.Visible = False

        End If

        LHYO3.Text = ""
        ' DispTmr starts the first run through MainRoll once the message loop runs, after the form
        ' is shown.
        DispTmr.Enabled = True

        RollChkCnt = 0                             'チェック回数初期化
        RollCKL = False
        RollCKH = False


        ' Mode 3 shows the stored interval 回転間隔1, because DrmMovAct2 waits with it on every tick.
        If DrmTstMode = 3 Then                       'テストモード３　連続回転
            If CltureFlg Then
                LHYO1.Text = "Test mode"
                LHYO2.Text = "Rotational interval : " & 回転間隔1 & "  /  Top speed : " & Format(10 * DRM_H / 最高速度1, "#") & "DOT"

            Else
                LHYO1.Text = "テストモード"
                LHYO2.Text = "回転間隔 : " & 回転間隔1 & "  /  トップスピード : " & Format(10 * DRM_H / 最高速度1, "#") & "DOT"

            End If
            LHYO3.Visible = False

        End If


    End Sub


    ''' <summary>
    ''' Resets the per-run state. NTopAdd at 0 matters for DrmMovAct2, which accelerates from the
    ''' current value.
    ''' </summary>
    Private Sub Data_Init()
        DRMACT = False
        DRMSTR = 0
        REACH_STP = False


        回転時間 = 0

        NTopAdd1 = 0
        NTopAdd2 = 0
        NTopAdd3 = 0

    End Sub
    ''' <summary>
    ''' Fits the form to the GAM_W by GAM_H screen area and places PicBack as a window three cells
    ''' wide and one and a half cells tall. It also positions LB1 and works out the frame rectangle
    ''' that is drawn around PicBack.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()

        Dim WY As Double        '1:1に対する画面の比率H
        Dim WH As Int32


        GamenHWChek()

        Me.Height = GAM_H
        Me.Width = GAM_W
        Me.Top = 0
        Me.Left = 0

        WY = GAM_H / GAM_W

        PicBack.Width = 3 * DRM_W + 1
        PicBack.Height = DRM_H + DRM_H / 2
        Dim PICH As Single = (GAM_H - PicBack.Height) / 2

        ' With FormSizeA False, the stored DrmPlaceX sets Top and DrmPlaceY sets Left; otherwise
        ' PicBack is centred.
        If FormSizeA = False Then
            PicBack.Top = DrmPlaceX
            PicBack.Left = DrmPlaceY

        Else
            PicBack.Top = PICH
            PicBack.Left = (GAM_W - 3 * DRM_W) / 2

        End If
        Dim FontBOT As Single
        Dim FontSizeBOT As Integer
        Dim BotTOP As Integer
        Dim MOJIW As Integer

        ' WY is height over width. For screens wider than a 0.7 ratio, the character-width
        ' estimate MOJIW is scaled down by WY / 0.75, and it places LB1 through BotTOP.
        If (WY < 0.7) Then
            FontBOT = 7 * (GAM_H / 10) / 10       '字の大きさ／テキストボックスの大きさ
            MOJIW = Int(WY / 0.75 * (30 * GAM_W / 32) / 3)         '文字幅の擬似的把握

        Else
            MOJIW = Int(30 * GAM_W / 32 / 3)         '文字幅の擬似的把握

        End If

        If (0.7 <= WY And WY < 0.775) Then
            FontBOT = 7 * (GAM_H / 9) / 10
        End If
        If (0.775 <= WY) Then
            FontBOT = 7 * (GAM_H / 8) / 10       '字の大きさ／テキストボックスの大きさ
        End If

        BotTOP = (GAM_H - (MOJIW + MOJIW / 2)) / 2

        ' AutoSize is switched on briefly to read the label's natural height for its font, then
        ' switched off so the width and height set below hold.
        LB1.AutoSize = True
        FontSizeBOT = LB1.Height
        LB1.AutoSize = False

        Dim NG As Single = (BotTOP - FontSizeBOT) / 2
        LB1.Top = NG
        LB1.Left = GAM_W / 24
        LB1.Width = 22 * GAM_W / 24
        LB1.Height = FontSizeBOT

        Dim PF As Single = GAM_H - LB1.Top - LB1.Height

        ' WakuW is rounded down to an even number (for example, 7 becomes 6), so its half WH is
        ' whole. The rectangle starts WH outside PicBack and is WakuW larger, so the pen, centred
        ' on the line, has its inner edge on PicBack's border.
        WH = Int(WakuW / 2)
        WakuW = 2 * WH                                      '枠線の太さ 偶数
        wkx1 = PicBack.Left - WH
        wky1 = PicBack.Top - WH
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW

        BOTHYO("スタート")

        If GamTrsLv = 0 Then
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = LoadCopy(BackGamFNM)
        End If

    End Sub

    ''' <summary>
    ''' Sizes the three strips, loads the drum image, sets the speed values for the mode and builds
    ''' Vdat and Hdat. It must run after GAMEN_SET_MAIN, which sets the frame, and before
    ''' ImgSetInit, which reads Vdat.
    ''' </summary>
    Private Sub GamenSet_BOX()


        Dim cnt As Int16

        For cnt = 0 To 2

            ' Each strip is Drm_suu + 2 cells tall. After a wrap, Top stays at or above -HeGK, so
            ' the strip still reaches at least two cells below PicBack's top and covers its
            ' one-and-a-half-cell height.
            DRMG(cnt).Height = DRM_H * (Drm_suu + 2)
            DRMG(cnt).Width = DRM_W
            DRMG(cnt).BackgroundImageLayout = ImageLayout.Stretch

        Next cnt

        '画像の設定

        Dim DSET1 As Image = LoadCopy(SllotSagyouFolder & "\drmwork.bmp")

        DRMG(0).Image = DSET1
        DRMG(1).Image = DSET1
        DRMG(2).Image = DSET1

        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W

        DRMG(0).Width = DRM_W
        DRMG(1).Width = DRM_W
        DRMG(2).Width = DRM_W

        ' For example, DRM_H 100 with 10 symbols gives a lap HeGK of 1000 pixels.
        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        TopSpeed1 = Int(10 * HeSig / 最高速度1)
        TopSpeed2 = Int(10 * HeSig / 最高速度2)
        TopSpeed3 = Int(10 * HeSig / 最高速度3)
        ' Mode 1 starts from level 5's setting, and mode 2 and above take NUN4 to NUN6 from S_spa.
        ' DrmMovAct recomputes these speeds on every run, so the NUN values are used only in mode
        ' 3.
        If DrmTstMode = 1 Then
            TopSpeed1 = Int(10 * HeSig / TopSp(5))
            TopSpeed2 = Int(10 * HeSig / (1.2 * TopSp(5)))
            TopSpeed3 = Int(10 * HeSig / (1.1 * TopSp(5)))

        End If

        If DrmTstMode >= 2 Then
            TopSpeed1 = Int(10 * HeSig / S_spa.NUN4.Value)
            TopSpeed2 = Int(10 * HeSig / S_spa.NUN5.Value)
            TopSpeed3 = Int(10 * HeSig / S_spa.NUN6.Value)

        End If



        TopINC = 加速度
        TopDEC = 減速度
        ' A zero acceleration is replaced by 1; otherwise DrmMovAct2 would never reach top speed
        ' and would stay in level 3.
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1

        ' Vdat(k) = -DRM_H × (k - 1) + DRM_H / 4 for k from 2, so symbol k sits a quarter cell
        ' down the window; Vdat(1) uses the lap-end position instead. For example, with DRM_H 100
        ' and 10 symbols, Vdat(2) = -75, Vdat(10) = -875 and Vdat(1) = -975.
        For cnt = 1 To Drm_suu - 1
            Vdat(cnt + 1) = (-DRM_H) * cnt + DRM_H / 4
        Next cnt
        Vdat(1) = (-DRM_H) * Drm_suu + DRM_H / 4

        ' Hdat(k) is the unshifted top of cell k, for example 0, -100 and -200 with DRM_H 100;
        ' DrmSabun measures distances against it.
        For cnt = 1 To Drm_suu
            Hdat(cnt) = (-DRM_H) * (cnt - 1)
        Next cnt

    End Sub


    ''' <summary>
    ''' Runs one measurement: it counts the run in LHYO3, resets the targets and speeds, spins with
    ''' the loop for the mode, then calls DRM_Stop. The DRMACT guard keeps a second run from
    ''' starting while one is active.
    ''' </summary>
    Private Sub DRM_Start()

        Dim RET As Long

        Randomize()
        RollSyu = 0

        DrmForw = 0

        If DRMACT = False Then
            RollChkCnt = RollChkCnt + 1

            If CltureFlg Then
                LHYO3.Text = "Number of measurements : " & RollChkCnt
            Else
                LHYO3.Text = "測定回数 : " & RollChkCnt
            End If
            Data_Init()
            Data_cr()
            開始 = timeGetTime
            DRMACT = True
            If DrmTstMode <= 2 Then
                DrmMovAct()
            End If
            If DrmTstMode = 3 Then
                DrmMovAct2()
            End If


            ' DRM_Stop runs after every run, even one left because of FcEnd, and it checks FcEnd
            ' itself first.
            DRM_Stop()

            If FcEnd = True Then
                Me.Close()
                Exit Sub
            End If

        End If
    End Sub
    ''' <summary>
    ''' Puts all three strips at Vdat(1), so symbol 1 shows before the first run. Any runtime error
    ''' jumps to ERROR_EXIT, which reports bad drum data and ends the whole application with End.
    ''' </summary>
    Private Sub ImgSetInit()

        Dim RET As Long
        Dim DrmA As Integer
        Dim DrmB As Integer
        Dim DrmC As Integer

        On Error GoTo ERROR_EXIT

        Randomize()

        DrmA = Int(Drm_suu * Rnd()) + 1
        DrmB = Int(Drm_suu * Rnd()) + 1
        DrmC = Int(Drm_suu * Rnd()) + 1


        DrmA = 1
        DrmB = 1
        DrmC = 1

        NTop1 = Vdat(DrmA)
        NTop2 = Vdat(DrmB)
        NTop3 = Vdat(DrmC)

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = 2 * DRM_W

        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3

        Exit Sub

ERROR_EXIT:
        Dim t As Long

        If CltureFlg Then
            t = MsgBox("Drum data is abnormal." & vbCrLf & "Re-register the drum data.", vbExclamation, "ERROR")

        Else
            t = MsgBox("ドラムデータ異常です。" & vbCrLf & "ドラムデータを再登録してください。", vbExclamation, "ERROR")

        End If

        End

    End Sub

    ''' <summary>
    ''' Spins all three drums at drum 1's speed, brakes after drum 1 has made RollMax laps, stops on
    ''' SD1 and times the run. The seconds per cell decide whether RollLV moves down (too slow),
    ''' moves up (too fast) or is accepted; mode 2 accepts any result.
    ''' </summary>
    Private Sub DrmMovAct()


        Dim Sb1 As Long
        Dim Sb2 As Long
        Dim Sb3 As Long


        Dim TMSTP As Long
        Dim RET As Long

        SndGO(0)                        'スロット動作

        Waku_GO(0)                      'ドラム枠点灯

        'スピードの設定
        If DrmTstMode <= 1 Then
            ' Level n gives a wait of RollWait(n) and a step of 10 × HeSig / TopSp(n). Drums 2 and
            ' 3 get slower steps here, but the loop below moves all three by TopSpeed1.
            TopSpeed1 = Int(10 * HeSig / TopSp(RollLV))
            TopSpeed2 = Int(10 * HeSig / (1.2 * TopSp(RollLV)))
            TopSpeed3 = Int(10 * HeSig / (1.1 * TopSp(RollLV)))

        Else
            TopSpeed1 = Int(10 * HeSig / 最高速度1)
            TopSpeed2 = Int(10 * HeSig / 最高速度2)
            TopSpeed3 = Int(10 * HeSig / 最高速度3)

        End If
        DrmActLevel = 1


        開始 = timeGetTime

        Do

            If FcEnd = True Then
                Exit Sub
            End If

            If DrmTstMode <= 1 Then
                ' TMwaitMM paces each tick, so the wait as well as the step decides how fast a
                ' cell passes.
                TMSTP = TMwaitMM(RollWait(RollLV))
            Else
                TMSTP = TMwaitMM(回転間隔1)         'ドラム回転を遅らせる

            End If


            ' Sb is the number of pixels each drum must still move before resting on its target;
            ' only Sb1 drives the phases in this loop.
            Sb1 = DrmSabun(NTop1, SD1, 0)                '停止する絵柄数
            Sb2 = DrmSabun(NTop2, SD2, 0)                '停止する絵柄数
            Sb3 = DrmSabun(NTop3, SD3, 0)                '停止する絵柄数

            ' Level 1 sets top speed, level 4 waits for DRMSTP, and level 5 waits until drum 1 is
            ' within one step of its target. Levels 6 to 10 set steps of 1/2 down to 1/32 of top
            ' speed as the distance drops below 2, 1, 1/2, 1/4 and 1/8 cells. Levels 11 to 13
            ' creep at 3, 2 and then 1 pixel once fewer than 20, 10 and 5 pixels remain, and level
            ' 14 stops exactly on Vdat(SD1).
            Select Case DrmActLevel

                Case 1
                    ' All three drums jump straight to top speed with no ramp.
                    NTopAdd1 = TopSpeed1                'トップスピードに
                    NTopAdd2 = TopSpeed1                'トップスピードに
                    NTopAdd3 = TopSpeed1                'トップスピードに
                    DrmActLevel = 4

                    If DRMSTP = False Then
                        If BotNow <> "ストップして" Then
                            BOTHYO("ストップ")
                        End If
                    End If

                Case 4
                    If DRMSTP = True Then               '停止指令OK
                        DrmActLevel = 5

                        If BotNow = "ストップして" Then
                            BOTHYO("減速")
                        End If
                    End If


                ' Passing within one step of the target starts braking on the following lap: the
                ' distance then restarts near HeGK, and level 6 waits until it falls between one
                ' and two cells.
                Case 5
                    '二つ余分に回転したか調べている
                    If (Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1)) Then

                        DrmActLevel = 6
                    End If


                Case 6
                    If HeSig < Sb1 And Sb1 < 2 * HeSig Then     'Sb1が画面の長さの１/4より大きく、１/2より小さい時　要調整
                        NTopAdd1 = TopSpeed1 / 2
                        NTopAdd2 = TopSpeed1 / 2
                        NTopAdd3 = TopSpeed1 / 2

                        DrmActLevel = 7
                    End If

                Case 7
                    If Sb1 < HeSig Then                         'Sb1が１/4より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 4
                        NTopAdd2 = TopSpeed1 / 4
                        NTopAdd3 = TopSpeed1 / 4

                        DrmActLevel = 8
                        ' Below 20 pixels, the finer halvings are skipped and the creep phase
                        ' starts directly.
                        If Sb1 < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 8
                    If Sb1 < HeSig / 2 Then                         'Sb1が１/8より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 8
                        NTopAdd2 = TopSpeed1 / 8
                        NTopAdd3 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If Sb1 < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If


                Case 9
                    If Sb1 < HeSig / 4 Then                         'Sb1が1/16より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 16
                        NTopAdd2 = TopSpeed1 / 16
                        NTopAdd3 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If Sb1 < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 10
                    If Sb1 < HeSig / 8 Then                         'Sb1が1/32より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 32
                        NTopAdd2 = TopSpeed1 / 32
                        NTopAdd3 = TopSpeed1 / 32
                        DrmActLevel = 11

                        If Sb1 < 20 Then
                            NTopAdd1 = 3
                            NTopAdd2 = 3
                            NTopAdd3 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 11
                    If Sb1 < 20 Then                         'Sb1が20より小さい時   要調整
                        NTopAdd1 = 3
                        NTopAdd2 = 3
                        NTopAdd3 = 3

                        DrmActLevel = 12
                    End If

                Case 12
                    If Sb1 < 10 Then                         'Sb1が10より小さい時   要調整
                        NTopAdd1 = 2
                        NTopAdd2 = 2
                        NTopAdd3 = 2
                        DrmActLevel = 13
                    End If

                Case 13
                    If Sb1 < 5 Then                         'Sb1が5より小さい時   要調整
                        NTopAdd1 = 1
                        NTopAdd2 = 1
                        NTopAdd3 = 1
                        DrmActLevel = 14
                    End If

                Case 14
                    ' The step is 1 pixel by now and NTop is a whole number, so NTop1 meets
                    ' Vdat(SD1) exactly.
                    If NTop1 = Vdat(SD1) Then
                        NTopAdd1 = 0
                        NTopAdd2 = 0
                        NTopAdd3 = 0
                        DrmActLevel = 28                         'Sb1が0の時　停止
                        SndGO(1)
                    End If


                ' Leaving one tick after level 14 means the drums are already at rest and the
                ' display is updated.
                Case 28
                    Exit Do


            End Select

            ' Moving up means Top decreases. Past -HeGK the position is folded back by one lap,
            ' and that is where drum 1's laps are counted and DRMSTP is raised at RollMax.
            NTop1 = NTop1 - NTopAdd1
            If NTop1 < -HeGK Then
                NTop1 = NTop1 + HeGK
                RollCnt = RollCnt + 1
                If RollCnt = RollMax Then
                    DRMSTP = True

                End If

            End If
            NTop2 = NTop2 - NTopAdd2

            If NTop2 < -HeGK Then
                NTop2 = NTop2 + HeGK
            End If
            NTop3 = NTop3 - NTopAdd3

            If NTop3 < -HeGK Then
                NTop3 = NTop3 + HeGK
            End If

            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3
            ' DoEvents repaints the strips and lets Escape and timer ticks run between steps.
            Application.DoEvents()
        Loop
        停止 = timeGetTime
        経過 = (CDbl(停止) - CDbl(開始)) / 1000

        ' Run time is divided by the cells passed, counting each lap as Drm_suu cells; for
        ' example, 3.0 s over 2 laps of 10 symbols gives 0.15 s.
        Rolltm = 経過 / (Drm_suu * RollCnt)

        RollOk = True

        If CltureFlg Then
            LHYO1.Text = "Operating Time : " & Format(Rolltm, "0.000") & " SEC  /  Standard setting 0.1 SEC  (Passing time per drum)"

        Else
            LHYO1.Text = "動作時間 : " & Format(Rolltm, "0.000") & " SEC  /  標準設定 0.1 SEC  (1ドラム毎の通過時間)"

        End If

        If DrmTstMode = 2 Then
            RollOk = True
        Else

            ' The accepted band is 0.06 to 0.13 seconds. A slow result lowers RollLV (for example,
            ' 0.15 moves level 5 to 4), and a fast result raises it. At the end of the table the
            ' form closes with a message.
            If Rolltm - 0.1 > 0.03 Then

                If RollLV > 1 Then

                    RollLV = RollLV - 1
                    RollOk = False

                    If CltureFlg Then
                        LHYO2.Text = "Rotational interval : " & RollWait(RollLV) & "  /  Top speed : " & Format(TopSPHyo(RollLV), "#") & "DOT"

                    Else
                        LHYO2.Text = "回転間隔 : " & RollWait(RollLV) & "  /  トップスピード : " & Format(TopSPHyo(RollLV), "#") & "DOT"

                    End If
                    ' RollCnt restarts so that the next run, at the new level, is timed from zero
                    ' laps.
                    RollCnt = 0
                    RollCKL = True

                    ' For example, a slow level 5 goes to 4 and sets RollCKL. If level 4 then
                    ' proves too fast, it goes back to 5 and sets RollCKH, and level 5 is accepted
                    ' and stored.
                    If RollCKL = True And RollCKH = True Then
                        RollOk = True
                        If CltureFlg Then
                            RET = MsgBox("Drum rotation speed is set.", vbInformation, "Automatic setting OK")

                        Else
                            RET = MsgBox("ドラム回転スピードを設定しました。", vbInformation, "自動設定OK")
                        End If

                        Exit Sub
                    End If


                Else
                    If CltureFlg Then
                        RET = MsgBox("Could not set up automatically!" & vbCrLf & "Set manually in Setting 2 - Speed.", vbInformation, "Out of range of automatic settings")


                    Else
                        RET = MsgBox("自動設定できませんでした！" & vbCrLf & "設定2-ドラムスピードでマニュアルで設定してください。", vbInformation, "自動設定の範囲外")


                    End If
                    Me.Close()
                    Exit Sub

                End If

            End If

            If Rolltm - 0.1 < -0.04 Then

                If RollLV < 10 Then
                    RollLV = RollLV + 1
                    RollOk = False
                    If CltureFlg Then
                        LHYO2.Text = "Rotational interval : " & RollWait(RollLV) & "  /  Top speed : " & Format(TopSPHyo(RollLV), "#") & "DOT"

                    Else
                        LHYO2.Text = "回転間隔 : " & RollWait(RollLV) & "  /  トップスピード : " & Format(TopSPHyo(RollLV), "#") & "DOT"

                    End If
                    RollCnt = 0
                    RollCKH = True

                    If RollCKL = True And RollCKH = True Then
                        RollOk = True
                        If CltureFlg Then
                            RET = MsgBox("Drum rotation speed is set.", vbInformation, "Automatic setting OK")

                        Else
                            RET = MsgBox("ドラム回転スピードを設定しました。", vbInformation, "自動設定OK")
                        End If

                        Exit Sub
                    End If

                Else
                    If CltureFlg Then
                        RET = MsgBox("Could not set up automatically!" & vbCrLf & "Set manually in Setting 2 - Speed.", vbInformation, "Out of range of automatic settings")

                    Else
                        RET = MsgBox("自動設定できませんでした。" & vbCrLf & "設定２－ドラムサイズ・位置/設定２－ドラムスピードで" & vbCrLf & "マニュアルで設定してください。", vbInformation, "自動設定の範囲外")

                    End If
                    Me.Close()

                End If


            End If
            ' Within the band the current level is kept; RollOk ends MainRoll's loop and lets
            ' DRM_Stop store the values.
            If Rolltm - 0.1 <= 0.03 And Rolltm - 0.1 >= -0.04 Then
                RollOk = True

                If CltureFlg Then
                    RET = MsgBox("Drum rotation speed is set.", vbInformation, "Automatic setting OK")

                Else
                    RET = MsgBox("ドラム回転スピードを設定しました。", vbInformation, "自動設定OK")
                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs mode 3: the drums accelerate one after another, spin until drum 1 has made more than 2
    ''' × RollMax laps, then stop one after another on SD1, SD2 and SD3. Nothing is timed; reaching
    ''' level 33 sets RollOk, so MainRoll ends after one run.
    ''' </summary>
    Private Sub DrmMovAct2()

        Dim Sb1 As Long
        Dim Sb2 As Long
        Dim Sb3 As Long
        Dim TMSTP As Long
        Dim RET As Long

        SndGO(0)                        'スロット動作
        Waku_GO(0)                      'ドラム枠点灯

        DrmActLevel = 1                 'ドラム動作レベル
        NextDrmMovCnt = 0


        Do
            If FcEnd = True Then
                Exit Sub
            End If

            TMSTP = TMwaitMM(回転間隔1)         'ドラム回転を遅らせる

            Sb1 = DrmSabun(NTop1, SD1, 0)                '停止する絵柄数
            Sb2 = DrmSabun(NTop2, SD2, 0)                '停止する絵柄数
            Sb3 = DrmSabun(NTop3, SD3, 0)                '停止する絵柄数
            NextDrmMovCnt = NextDrmMovCnt + 1            ' ドラム一つ毎にカウント

            Select Case DrmActLevel

                ' Drum 1 ramps up by TopINC per tick; drum 2 joins after 動作間隔 ticks and drum 3
                ' after twice that, as counted by NextDrmMovCnt. Each ramp can overshoot its top
                ' speed by less than one TopINC.
                Case 1
                    If NTopAdd1 < TopSpeed1 Then
                        NTopAdd1 = NTopAdd1 + TopINC            '加速2
                    End If

                    If NextDrmMovCnt >= 動作間隔 Then
                        DrmActLevel = 2
                    End If

                Case 2

                    If NTopAdd1 < TopSpeed1 Then
                        NTopAdd1 = NTopAdd1 + TopINC            '加速2
                    End If
                    If NTopAdd2 < TopSpeed2 Then
                        NTopAdd2 = NTopAdd2 + TopINC            '加速2
                    End If
                    If NextDrmMovCnt >= 2 * 動作間隔 Then
                        DrmActLevel = 3
                    End If


                Case 3

                    If NTopAdd1 < TopSpeed1 Then
                        NTopAdd1 = NTopAdd1 + TopINC            '加速2
                    End If
                    If NTopAdd2 < TopSpeed2 Then
                        NTopAdd2 = NTopAdd2 + TopINC            '加速2
                    End If
                    If NTopAdd3 < TopSpeed3 Then
                        NTopAdd3 = NTopAdd3 + TopINC            '加速2
                    End If

                    ' Level 4 begins once drum 3, the last to start, is at full speed.
                    ' NextDrmMovCnt is zeroed on every tick here, since only levels 1 and 2 read
                    ' it.
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4

                        If DRMSTP = False Then
                            If BotNow <> "ストップして" Then
                                BOTHYO("ストップ")
                            End If
                        End If

                    End If

                    NextDrmMovCnt = 0


                Case 4
                    If DRMSTP = True Then               '停止指令OK
                        DrmActLevel = 5

                        If BotNow = "ストップして" Then
                            BOTHYO("減速")
                        End If
                    End If


                ' Levels 5 to 14 brake drum 1 as DrmMovAct does, but with thresholds of 80, 30 and
                ' 10 pixels for the creep steps; drums 2 and 3 keep full speed meanwhile.
                Case 5
                    '二つ余分に回転したか調べている
                    If (Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1)) Then
                        DrmActLevel = 6
                    End If


                Case 6
                    If HeSig < Sb1 And Sb1 < 2 * HeSig Then     'Sb1が画面の長さの１/4より大きく、１/2より小さい時　要調整
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If

                Case 7
                    If Sb1 < HeSig Then                         'Sb1が１/4より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If Sb1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 8
                    If Sb1 < HeSig / 2 Then                         'Sb1が１/8より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If Sb1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 9
                    If Sb1 < HeSig / 4 Then                         'Sb1が1/16より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If Sb1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 10
                    If Sb1 < HeSig / 8 Then                         'Sb1が1/32より小さい時   要調整
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11

                        If Sb1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 11
                    If Sb1 < 80 Then                         'Sb1が80より小さい時   要調整
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If

                Case 12
                    If Sb1 < 30 Then                         'Sb1が30より小さい時   要調整
                        NTopAdd1 = 2
                        DrmActLevel = 13
                    End If

                Case 13
                    If Sb1 < 10 Then                         'Sb1が10より小さい時   要調整
                        NTopAdd1 = 1
                        DrmActLevel = 14
                    End If

                Case 14
                    If NTop1 = Vdat(SD1) Then
                        DrmActLevel = 15
                        NTopAdd1 = 0
                        SndGO(1)                         'Sb1が0の時　停止

                    End If

                '２
                Case 15
                    ' Drum 2's braking waits only for its distance to fall between one and two
                    ' cells, with no extra-lap check, so it can stop within its current lap;
                    ' levels 24 to 32 do the same for drum 3.
                    If BotNow = "ストップして" Then
                        BOTHYO("減速")
                    End If

                    If HeSig < Sb2 And Sb2 < 2 * HeSig Then     'Sb2が画面の長さの１/4より大きく、１/2より小さい時　要調整
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 16
                    End If

                Case 16
                    If Sb2 < HeSig Then                         'Sb2が１/4より小さい時   要調整
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 17
                        If Sb2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If

                Case 17
                    If Sb2 < HeSig / 2 Then                         'Sb2が１/8より小さい時   要調整
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 18
                        If Sb2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If

                Case 18
                    If Sb2 < HeSig / 4 Then                         'Sb2が1/16より小さい時   要調整
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 19
                        If Sb2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If

                Case 19
                    If Sb2 < HeSig / 8 Then                         'Sb2が1/32より小さい時   要調整
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 20
                        If Sb2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 21
                        End If
                    End If

                Case 20
                    If Sb2 < 80 Then                         'Sb2が80より小さい時   要調整
                        NTopAdd2 = 3
                        DrmActLevel = 21
                    End If

                Case 21
                    If Sb2 < 30 Then                         'Sb2が30より小さい時   要調整
                        NTopAdd2 = 2
                        DrmActLevel = 22
                    End If

                Case 22
                    If Sb2 < 10 Then                         'Sb2が10より小さい時   要調整
                        NTopAdd2 = 1
                        DrmActLevel = 23
                    End If

                Case 23
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        DrmActLevel = 24                         'Sb2が0の時　停止
                    End If

                '３
                Case 24
                    If HeSig < Sb3 And Sb3 < 2 * HeSig Then     'Sb3が画面の長さの１/4より大きく、１/2より小さい時　要調整
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If Sb3 < HeSig Then                         'Sb3が１/4より小さい時   要調整
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 26
                        If Sb3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If

                Case 26
                    If Sb3 < HeSig / 2 Then                         'Sb3が１/8より小さい時   要調整
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 27
                        If Sb3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If

                Case 27
                    If Sb3 < HeSig / 4 Then                         'Sb3が1/16より小さい時   要調整
                        NTopAdd3 = TopSpeed3 / 16
                        DrmActLevel = 28
                        If Sb3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If

                    End If

                Case 28
                    If Sb3 < HeSig / 8 Then                         'Sb3が1/32より小さい時   要調整
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 29
                        If Sb3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 30
                        End If
                    End If

                Case 29
                    If Sb3 < 80 Then                         'Sb3が80より小さい時   要調整
                        NTopAdd3 = 3
                        DrmActLevel = 30
                    End If

                Case 30
                    If Sb3 < 30 Then                         'Sb3が30より小さい時   要調整
                        NTopAdd3 = 2
                        DrmActLevel = 31
                    End If

                Case 31
                    If Sb3 < 10 Then                         'Sb3が10より小さい時   要調整
                        NTopAdd3 = 1
                        DrmActLevel = 32
                    End If

                Case 32
                    ' Exit Do leaves the loop without a further move, so DrmActLevel stays 33 and
                    ' the check after the loop sets RollOk.
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 33                         'Sb3が0の時　停止　繰り返さない
                        NTopAdd3 = 0
                        Exit Do
                    End If

            End Select

            NTop1 = NTop1 - NTopAdd1
            If NTop1 < -HeGK Then
                NTop1 = NTop1 + HeGK
                RollCnt = RollCnt + 1
                ' Mode 3 spins for more than twice RollMax laps before braking may begin.
                If RollCnt > 2 * RollMax Then
                    DRMSTP = True

                End If

            End If
            NTop2 = NTop2 - NTopAdd2

            If NTop2 < -HeGK Then
                NTop2 = NTop2 + HeGK
            End If
            NTop3 = NTop3 - NTopAdd3

            If NTop3 < -HeGK Then
                NTop3 = NTop3 + HeGK
            End If

            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3
            Application.DoEvents()

        Loop

        If DrmActLevel = 33 Then
            RollOk = True
        Else
            Exit Sub

        End If

    End Sub


    ''' <summary>
    ''' Returns how many pixels the strip at Top N1 must still move up before symbol P1 rests in the
    ''' window, less than one lap. The quarter-cell shift in Vdat is taken off first, and the result
    ''' is folded into a lap. For example, with DRM_H 100, 10 symbols, N1 = -900 and P1 = 1: T1 =
    ''' -925 and T = -925 + 1000 = 75, the gap to Vdat(1) = -975. Every call here passes FL1 = 0.
    ''' </summary>
    Private Function DrmSabun(ByVal N1 As Long, ByVal P1 As Integer, ByVal FL1 As Integer) As Long
        Dim T As Long
        Dim T1 As Long

        T1 = N1 - HeSig / 4

        If T1 < -HeGK Then
            T1 = T1 + HeGK

        End If

        If FL1 = 0 Then
            T = -Hdat(P1) + T1

            If T < 0 Then
                T = T + HeGK
            End If
        Else
            T = -(T1 - Hdat(P1))

            If T < 0 Then
                T = T + HeGK
            End If

        End If
        DrmSabun = T
    End Function


    ''' <summary>
    ''' Sets every drum's target symbol to 1 and StopPT to 1 before a run.
    ''' </summary>
    Private Sub Data_cr()
        Dim S1 As Boolean

        SD1 = 1
        SD2 = 1
        SD3 = 1

        S1 = True
        StopPT = 1


    End Sub
    ''' <summary>
    ''' Finishes a run. It holds the result and clears the run flags, and if RollOk is set it writes
    ''' the level to the settings (modes 0 and 1) and to S_spa's controls (mode 1). It waits with
    ''' TMwaitMM(2000) in test modes, then closes the form.
    ''' </summary>
    Private Sub DRM_Stop()

        Dim RET As Long

        If FcEnd = True Then
            Exit Sub
        End If

        BOTHYO("停止")

        ' Data_cr sets all targets to 1, so this branch runs on every stop here: WIN_NO becomes 1,
        ' the drums rest for 300 × アタリ静止時間, and the frame blink stops.
        If SD1 = SD2 And SD2 = SD3 Then
            WIN_NO = SD1
            RET = TMwaitMM(300 * アタリ静止時間)   'あたり絵柄を少し止める
            Waku_STP()                              'ドラム枠消去
        End If

        ' Clearing DRMACT and the stop flags lets DRM_Start begin another run when MainRoll loops.
        DRMACT = False                                      'ドラム回転中
        DRMSTP = False
        REACH_STP = False
        DRMSTP2 = False
        DRMSTP3 = False

        ' A run that changed the level is not accepted: MainRoll measures the new level before anything is saved.
        If RollOk = False Then Exit Sub

        '-----最後にロールスピードとインタバルをセットする
        If DrmTstMode = 0 Or DrmTstMode = 1 Then
            ' Values stored for level n are the intervals RollWait(n), +1 and +3, and the speeds
            ' TopSp(n), × 1.15 and × 1.3. For example, level 5 with an unclamped TopSp of 36 gives
            ' intervals 13, 14 and 16 and speeds 36, 41.4 and 46.8 before any rounding.
            KanReadH()
            回転間隔1 = RollWait(RollLV)
            回転間隔2 = RollWait(RollLV) + 1
            回転間隔3 = RollWait(RollLV) + 3
            最高速度1 = TopSp(RollLV)
            最高速度2 = 1.15 * TopSp(RollLV)
            最高速度3 = 1.3 * TopSp(RollLV)

            KanSetH()
        End If

        If DrmTstMode = 1 Then
            S_spa.NUN1.Value = RollWait(RollLV)
            S_spa.NUN2.Value = RollWait(RollLV) + 1
            S_spa.NUN3.Value = RollWait(RollLV) + 3
            S_spa.NUN4.Value = TopSp(RollLV)
            S_spa.NUN5.Value = 1.15 * TopSp(RollLV)
            S_spa.NUN6.Value = 1.3 * TopSp(RollLV)

        End If

        If DrmTstMode >= 2 Then
            RET = TMwaitMM(2000)
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Maps a command to the prompt text kept in BotNow and sets the no-entry cursor; an unknown
    ''' command leaves BotNow unchanged. The move loops read BotNow, so the 'ストップ' and '減速' prompts
    ''' are each issued once per run.
    ''' </summary>
    Private Sub BOTHYO(BotDM As String)


        Me.Cursor = Cursors.No


        Select Case BotDM
            Case "ストップ"
                BotNow = "ストップして"
            Case "加速"
                BotNow = "まわるよ！"
            Case "スタート"
                BotNow = "スロットして"
            Case "減速"
                BotNow = "とまるよ！"
            Case "停止"
                BotNow = "ていしちゅう"
            Case Else

        End Select


    End Sub


    ''' <summary>
    ''' Starts the frame blinking when WakuUse is on. NM picks the timer interval (WakuInt1 to
    ''' WakuInt3 × 10 ms) and, through WakuFLG, the colour triplet that WakuTmr_Tick uses.
    ''' </summary>
    Private Sub Waku_GO(ByVal NM As Integer)

        If WakuUse = False Then
            Exit Sub
        End If

        WakuFLG = NM


        Select Case NM                              '0:動作中 1:ストップ中 2:中押し中
            Case 0
                WakuTmr.Interval = WakuInt1 * 10
            Case 1
                WakuTmr.Interval = WakuInt2 * 10
            Case 2
                WakuTmr.Interval = WakuInt3 * 10

        End Select
        WakuTmr.Enabled = True

    End Sub

    ''' <summary>
    ''' Stops the blink and leaves the frame drawn in 停止枠色.
    ''' </summary>
    Private Sub Waku_STP()

        If WakuUse = False Then
            Exit Sub
        End If
        WakuTmr.Enabled = False
        WakuPaintStop()


    End Sub

    ''' <summary>
    ''' Draws straight onto the form with CreateGraphics, so the colour lasts only until the next
    ''' Paint, which redraws the frame in ドラム枠色.
    ''' </summary>
    Private Sub WakuPaintStop()

        Dim G As Graphics = Me.CreateGraphics
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(停止枠色))

        p.Width = WakuW
        G.DrawRectangle(p, wkx1, wky1, wkx2, wky2)

        p.Dispose()
        G.Dispose()


    End Sub
    ''' <summary>
    ''' The same drawing as WakuPaintStop, but in ドラム枠色.
    ''' </summary>
    Private Sub WakuPaintStart()

        Dim G As Graphics = Me.CreateGraphics
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))

        p.Width = WakuW
        G.DrawRectangle(p, wkx1, wky1, wkx2, wky2)

        p.Dispose()
        G.Dispose()

    End Sub

    ''' <summary>
    ''' Repaints the frame in ドラム枠色 on every paint, using the rectangle from GAMEN_SET_MAIN.
    ''' </summary>
    Private Sub Sltmain_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint


        Dim G As Graphics = e.Graphics
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))

        p.Width = WakuW
        G.DrawRectangle(p, wkx1, wky1, wkx2, wky2)

        p.Dispose()

    End Sub

    ''' <summary>
    ''' WakuCnt cycles through 0, 1 and 2 and picks WakuCol(3 × WakuFLG + WakuCnt); for example,
    ''' WakuFLG 1 steps through WakuCol(3) to WakuCol(5). The same rectangle is drawn four times per
    ''' tick.
    ''' </summary>
    Private Sub WakuTmr_Tick(sender As Object, e As EventArgs) Handles WakuTmr.Tick

        Dim G As Graphics = Me.CreateGraphics
        Dim p As Pen

        Dim S1 As Integer

        If WakuCnt < 2 Then
            WakuCnt = WakuCnt + 1
        Else
            WakuCnt = 0

        End If

        For S1 = 0 To 3
            p = New Pen(System.Drawing.ColorTranslator.FromWin32(WakuCol(3 * WakuFLG + WakuCnt)))

            p.Width = WakuW
            G.DrawRectangle(p, wkx1, wky1, wkx2, wky2)

            p.Dispose()

        Next S1
        G.Dispose()


    End Sub

    ''' <summary>
    ''' DispTmr is disabled first, so further ticks, which DoEvents in the loops could deliver,
    ''' cannot start MainRoll again while it runs.
    ''' </summary>
    Private Sub DispTmr_Tick(sender As Object, e As EventArgs) Handles DispTmr.Tick
        DispTmr.Enabled = False
        MainRoll()

    End Sub

    ''' <summary>
    ''' Repeats runs, each with a fresh '加速' prompt, until one is accepted or FcEnd is set. In
    ''' automatic setting, each rejected run has already moved RollLV, so the next run measures the
    ''' new level.
    ''' </summary>
    Private Sub MainRoll()


        Do

            BOTHYO("加速")

            DRM_Start()
            ' Under Mono a modal form is disposed as soon as it closes; DoEvents would then swallow
            ' the message that ends its dialog loop.
            If IsDisposed Then Exit Sub
            Application.DoEvents()
            If RollOk = True Then
                Exit Do
            End If

            If FcEnd = True Then
                Exit Sub
            End If
        Loop


    End Sub


    Private Sub SndTmr_Tick(sender As Object, e As EventArgs)

    End Sub
End Class
