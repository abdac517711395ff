''' <summary>
''' Runs a three-drum slot display in which each drum is a tall picture box holding a strip of
''' Drm_suu symbols, scrolled inside the PicBack window by changing its Top. A spin starts from a
''' key, a mouse click or the remote-mode DispTmr. DRM_Start has Data_cr draw the result from the
''' stock counts in kakurnd1.dat, then runs the DrmMovAct stage machine, hands the third drum to a
''' DRM_RCHSTP routine when the first two match, and finishes in DRM_Stop, which saves the counts,
''' shows the outcome and writes the log. Every loop calls Application.DoEvents each tick, so the
''' input handlers run in between and steer the loops only through shared fields: DRMSTP, DRMSTP2
''' and DRMSTP3 for stop requests, FcEnd for a forced close, and DRMACT to tell start from stop. The
''' loops also share NTop1..3, NTopAdd1..3, DrmActLevel and SD1..3, and each one picks up the state
''' the previous one left. Load must lay out the form and fill Vdat and Hdat in GamenSet_BOX before
''' ImgSetInit or any spin reads them.
''' </summary>
Public Class Sltmain
    Dim DrmHyoFlg As Boolean
    ''' <summary>
    ''' Form height and width in pixels. Load takes them from FormSizeY/FormSizeX when FormSizeA is
    ''' False and from GAM_H/GAM_W otherwise, and GAMEN_SET_MAIN applies them and positions the
    ''' remote label by GAM_W2.
    ''' </summary>
    Dim GAM_H2 As Integer
    Dim GAM_W2 As Integer
    ''' <summary>
    ''' Counts DispTmr ticks while a remote start is pending; DispTmr_Tick starts a spin once it
    ''' exceeds 2 * RmtHyoTime and then sets it back to 0.
    ''' </summary>
    Dim StartCnt As Integer

    Dim DemoCnt As Integer
    Public Property SampleRate As Integer = 8000 ' Default to 8000 Hz; you can change this if needed.
    Public Property BitperSample As Integer = 8    ' Default to 8-bit audio; you can change if necessary.
    Public Property Channels As Short = 1       ' Default to mono; you can change this to stereo with 2 channels.

    ''' <summary>
    ''' True from the moment DRM_Start accepts a spin until DRM_Stop has finished. The handlers read
    ''' it to decide whether a click or Enter starts a spin or asks a drum to stop, and DispTmr_Tick
    ''' returns early while it is set.
    ''' </summary>
    Dim DRMACT As Boolean
    ''' <summary>
    ''' Only ever set to 0, by Data_Init at load and at the start of every spin.
    ''' </summary>
    Dim DRMSTR As Long
    ''' <summary>
    ''' Stop requests for drums 1, 2 and 3 in that order. A request sets DRMSTP2 only if DRMSTP is
    ''' already set, and DRMSTP3 only if both are, so they always fill from the first. DrmMovAct
    ''' also sets each one itself once 停止時間 seconds pass, and DRM_Stop clears all three.
    ''' </summary>
    Dim DRMSTP As Boolean
    Dim DRMSTP2 As Boolean
    Dim DRMSTP3 As Boolean
    ''' <summary>
    ''' Draw number of the current spin, computed in 本数確認 as misses so far plus hits so far plus 1.
    ''' It is shown on the trial label, makes that label visible only on odd draws, and is the
    ''' record number LogFileWrite writes to.
    ''' </summary>
    Dim TyuNum As Long
    ''' <summary>
    ''' Set at DrmMovAct level 26 when drums 1 and 2 have stopped on the same symbol below ReachCut.
    ''' It sends DRM_Start into the reach branch, makes a miss report WIN_NO 9 instead of 10, and
    ''' marks the log record with "R" and StopPT.
    ''' </summary>
    Dim REACH_STP As Boolean
    ''' <summary>
    ''' Target symbol of each drum, numbered from 1 to Drm_suu. Data_cr sets them, and the reach
    ''' patterns 15, 16 and 21 may retarget them while a spin runs.
    ''' </summary>
    Dim SD1 As Integer
    Dim SD2 As Integer
    Dim SD3 As Integer
    ''' <summary>
    ''' Copies of SD1..3 taken only when 確率調整 picks a hit from KAK_P1; Drm_S_CK compares against
    ''' them.
    ''' </summary>
    Dim SX1 As Integer
    Dim SX2 As Integer
    Dim SX3 As Integer
    ''' <summary>
    ''' Symbol just drawn as a hit, or 99 after a miss; 確率変更計算 uses it to tell whether a symbol that
    ''' has just run out was the one drawn.
    ''' </summary>
    Dim SDnum As Integer
    Dim SDD1 As Integer
    Dim SDD2 As Integer
    Dim SDD3 As Integer
    ''' <summary>
    ''' Only reset to 0 by Data_Init.
    ''' </summary>
    Dim 回転時間 As Long
    Dim TEST_cnt As Integer
    ''' <summary>
    ''' Current stage text set by BOTHYO. The stop handlers accept a request only while it equals
    ''' "ストップして".
    ''' </summary>
    Dim BotNow As String
    Dim WaitCnt As Long
    ''' <summary>
    ''' Hold timeGetTime readings as Object. Each use converts them with CDbl before subtracting and
    ''' divides by 1000, so every elapsed value is in seconds.
    ''' </summary>
    Dim 開始, 停止, 経過 As Object
    Dim 開始2, 停止2, 経過2 As Object
    Dim 停止9, 経過9, 開始9 As Object
    Dim 開始BT2 As Object
    Dim 開始BT3 As Object
    Dim 経過BT2 As Object
    Dim 経過BT3 As Object
    Dim WaitDM As Double
    ''' <summary>
    ''' Current Top, in pixels, of each drum picture box. Every move wraps it by HeGK so it stays
    ''' between -HeGK and 0, and the stages compare it for exact equality with a Vdat entry to
    ''' detect a stop.
    ''' </summary>
    Dim NTop1 As Long
    Dim NTop2 As Long
    Dim NTop3 As Long
    ''' <summary>
    ''' Pixels each drum moves per tick. It is a Single, so halved speeds keep fractions, but the
    ''' result is rounded when added to the Long position.
    ''' </summary>
    Dim NTopAdd1 As Single
    Dim NTopAdd2 As Single
    Dim NTopAdd3 As Single
    ''' <summary>
    ''' Height of one full cycle of Drm_suu symbols (DRM_H * Drm_suu). Every wrap adds or subtracts
    ''' exactly this amount, so the same symbol stays in view across the jump.
    ''' </summary>
    Dim HeGK As Long
    ''' <summary>
    ''' Height of one symbol in pixels. The braking thresholds are fractions and multiples of it.
    ''' </summary>
    Dim HeSig As Single
    ''' <summary>
    ''' Top speed per drum in pixels per tick, Int(10 * HeSig / 最高速度n). For example, HeSig 200 and
    ''' 最高速度1 = 40 give 50 px per tick.
    ''' </summary>
    Dim TopSpeed1 As Integer
    Dim TopSpeed2 As Integer
    Dim TopSpeed3 As Integer
    ''' <summary>
    ''' Ticks since the spin began, used only while DrmActLevel is 1 or 2 to start drums 2 and 3
    ''' later than drum 1.
    ''' </summary>
    Dim NextDrmMovCnt As Integer
    Dim TopSH As Integer
    ''' <summary>
    ''' Speed added per tick while a drum accelerates: Int(HeSig / 200), but never below 1.
    ''' </summary>
    Dim TopINC As Single
    Dim TopDEC As Single
    ''' <summary>
    ''' Vdat(k) is the Top that shows symbol k centred in the window, and Hdat(k) is the Top that
    ''' puts symbol k at the top edge. Both are filled for indexes 1 to Drm_suu in GamenSet_BOX, so
    ''' Drm_suu can be at most 16.
    ''' </summary>
    Dim Vdat(16) As Long
    Dim Hdat(16) As Long
    ''' <summary>
    ''' Stage number of whichever drum loop is running. DrmMovAct uses 1 to 36, the reach routines
    ''' restart it at 19, 20 or 50, and every loop ends by reaching its final value.
    ''' </summary>
    Dim DrmActLevel As Integer
    ''' <summary>
    ''' Stop pattern picked by Data_cr: 1 when all three symbols match, 2 when they do not, 11 to 16
    ''' for special reaches on a hit, and 21 to 24 for special reaches on a miss. DRM_Start may turn
    ''' 15 back into 1.
    ''' </summary>
    Dim StopPT As Integer
    Dim RealSD As Integer
    Dim DummySD As Integer
    ''' <summary>
    ''' Set when the user confirms a forced close with Escape, or when 確率調整 finds no stock left.
    ''' Every drum loop returns at its next tick, DRM_Stop skips its work, and DRM_Start closes the
    ''' form.
    ''' </summary>
    Dim FcEnd As Boolean
    ''' <summary>
    ''' Real result saved by DRM_Start for patterns 15 and 16 while the drums are first sent to a
    ''' decoy symbol. DRM_RCHSTP7 and DRM_RCHSTP8 copy it back into SD1..3 once the drums show it.
    ''' </summary>
    Dim PreSD1 As Integer
    Dim PreSD2 As Integer
    Dim PreSD3 As Integer
    ''' <summary>
    ''' Set by CHECK_END after the end-of-stock dialog; DRM_Start returns without spinning when it
    ''' is set after Data_cr.
    ''' </summary>
    Dim HonEnd As Boolean
    ''' <summary>
    ''' Cycles 0, 1, 2, 0 in WakuTmr_Tick to pick one of three frame colours.
    ''' </summary>
    Dim WakuCnt As Integer
    ''' <summary>
    ''' Frame blink pattern set by Waku_GO: 0 while spinning, 1 on a reach, 2 on a hit. WakuTmr_Tick
    ''' reads colour WakuCol(3 * WakuFLG + WakuCnt).
    ''' </summary>
    Dim WakuFLG As Integer
    Dim SndWait As Integer
    ''' <summary>
    ''' Spin direction for this spin. With 0 every Top decreases, so the strip moves up; with 1
    ''' every Top increases. DrmSabun's third argument must match it.
    ''' </summary>
    Dim DrmForw As Integer
    ''' <summary>
    ''' Cursors loaded from icon files the first time BOTHYO needs them and reused afterwards.
    ''' </summary>
    Dim StopCur As Cursor
    Dim GoCur As Cursor
    Dim Load_Flg As Boolean '実行の時にON
    Dim MltNo As Short      '複数起動可能を選択
    Dim XOD2 As String      '起動ファイル名　
    Dim XOD3 As String      '起動ファイル名　
    Dim XOD4 As String      '起動ファイル名　
    Dim shot1 As Short      '実行の時にON
    Dim shot2 As Short      '実行の時にON
    Dim shot3 As Short      '実行の時にON
    Dim OutDat As Boolean
    Dim OutMatch As Boolean
    ''' <summary>
    ''' Frame rectangle around the drum window: left, top, width and height. GAMEN_SET_MAIN computes
    ''' them, and every frame paint routine draws exactly this rectangle.
    ''' </summary>
    Dim wkx1 As Single
    Dim wkx2 As Single
    Dim wky1 As Single
    Dim wky2 As Single
    '同期用ウインドウプロパティ（着目状態ファイル）
    Dim PtFlg As Short
    '同期用ウインドウプロパティ（同期元として位置を管理）
    Dim DrmPlaceX2 As Integer
    ''' <summary>
    ''' Position of the drum window as placed by GAMEN_SET_MAIN. CmdSample's Top is measured from
    ''' DrmPlaceY2.
    ''' </summary>
    Dim DrmPlaceY2 As Integer
    '円周率
    Const PI3 = 3.141592
    'ドラムボックスインデックス
    Dim DRMG(2) As PictureBox
    ''' <summary>
    ''' Stops the sound, undoes the cursor hiding, disposes the side-panel form, reports state 0
    ''' through RmtDataStb and releases the cursor clip before the form's resources are freed.
    ''' </summary>
    Private Sub Sltmain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim qw As Long
        Dim Kot As Boolean
        If A_main.音使用 Then Call SndSTP()
        'マウスカーソル表示
        If A_main.マウス使用 = False Then qw = ShowCursor(-1)
        '最初に開いている全てのフォームを閉じる
        If Application.OpenForms.OfType(Of SltBfrm)().Any() Then
            ' Mono ignores Close on a form while another form's dialog runs; Dispose closes it there
            ' as on Windows.
            SltBfrm.Dispose()
        End If
        ' Same call and argument that Load makes when remote mode is off; it runs on every close,
        ' whatever the mode.
        Kot = RmtDataStb(UserID, 0)
        'マウス座標制限解除
        Cursor.Clip = New Rectangle(0, 0, 0, 0)
        MyBase.Dispose()
    End Sub
    ''' <summary>
    ''' Detaches and repaints the three drum bitmaps before the form goes away, so they no longer
    ''' refer to the copies made in GamenSet_BOX.
    ''' </summary>
    Private Sub Sltmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DRMG(0).Image = Nothing
        DRMG(1).Image = Nothing
        DRMG(2).Image = Nothing
        DRMG(0).Refresh()
        DRMG(1).Refresh()
        DRMG(2).Refresh()
    End Sub
    ''' <summary>
    ''' Key handling in priority order: Z or a held Control toggles the drum window, Shift toggles
    ''' the border, and everything else needs the window visible. The handler also runs while a spin
    ''' loop pumps messages; DRMACT then sends keys to the stop branch.
    ''' </summary>
    Private Sub Sltmain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim iRet As Boolean
        ' Z, or any key pressed while Control is held, shows the hidden drum window and repaints
        ' its frame; in remote mode Rmtlothyo reports 0.
        If PicBack.Visible = False And (e.KeyCode = Keys.Z Or (Control.ModifierKeys And Keys.Control) = Keys.Control) Then
            PicBack.Visible = True
            WakuPaintStart()
            If RmtFlg Then iRet = Rmtlothyo(UserID, 0)
            Exit Sub
        End If
        ' Same keys hide the window again, erasing the frame first by painting it in the
        ' transparency colour; in remote mode Rmtlothyo reports 1.
        If PicBack.Visible = True And (e.KeyCode = Keys.Z Or (Control.ModifierKeys And Keys.Control) = Keys.Control) Then
            WakuPaintTrs()
            PicBack.Visible = False
            If RmtFlg Then iRet = Rmtlothyo(UserID, 1)
            Exit Sub
        End If
        ' Only when FormSizeA is False. Shift shows the sizable border; if SltBfrm is open, it is
        ' hidden and its BkSpGamFl(0) image is drawn on this form instead.
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None And (Control.ModifierKeys And Keys.Shift) = Keys.Shift And FormSizeA = False Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable '□フレームを表示にする
            'メニューパネルON
            If Application.OpenForms.OfType(Of SltBfrm)().Any() Then
                Me.BackgroundImage = LoadCopy(BkSpGamFl(0))
                SltBfrm.Visible = False
            End If
            Exit Sub
        End If
        ' Shift on a sizable border removes it again, lays this form's background over the
        ' transparency colour, and puts SltBfrm back at this form's top-left corner.
        If Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable And (Control.ModifierKeys And Keys.Shift) = Keys.Shift And FormSizeA = False Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None '□フレームを消す
            'メニューパネルOFF
            If Application.OpenForms.OfType(Of SltBfrm)().Any() Then
                Me.BackgroundImage = Nothing
                Me.BackColor = ColorTranslator.FromWin32(DrmTrsColor)
                SltBfrm.Left = Me.Left
                SltBfrm.Top = Me.Top
                SltBfrm.Visible = True
            End If
            Exit Sub
        End If
        ' All keys below act only while the drum window is shown.
        If PicBack.Visible = False Then Exit Sub
        ' Idle branch. Escape closes the form, Space shows Ata_hyo only when 本数表示 is set, and
        ' Enter starts a spin. DRM_Start returns only after the whole spin is over.
        If DRMACT = False Then
            If e.KeyCode = Keys.Escape Then
                Me.Close()
                Exit Sub
            End If
            If e.KeyCode = Keys.Space And 本数表示 Then
                Ata_hyo.ShowDialog()
            End If
            If e.KeyCode = Keys.Enter Then
                Call DRM_Start()
                ' In remote mode StartB is set to 1 before the spin is reported with
                ' RmtDataUpd(UserID, 1).
                If RmtFlg Then
                    StartB = 1
                    iRet = RmtDataUpd(UserID, 1)
                End If
            End If
            ' In remote mode any idle key resets StartB to 1. NumPad2, NumPad5 and NumPad0 run one
            ' spin with StartB 2, 5 or 10, show the multiplier on RMTLB1 during the spin, then
            ' restore 1 and report the spin.
            If RmtFlg Then
                StartB = 1
                If e.KeyCode = Keys.NumPad2 Then
                    StartB = 2
                    RMTLB1.Visible = True
                    RMTLB1.Text = " x 2"
                    Call DRM_Start()
                    StartB = 1
                    RMTLB1.Visible = False
                    iRet = RmtDataUpd(UserID, 1)
                End If
                If e.KeyCode = Keys.NumPad5 Then
                    StartB = 5
                    RMTLB1.Visible = True
                    RMTLB1.Text = " x 5"
                    Call DRM_Start()
                    StartB = 1
                    RMTLB1.Visible = False
                    iRet = RmtDataUpd(UserID, 1)
                End If
                If e.KeyCode = Keys.NumPad0 Then
                    StartB = 10
                    RMTLB1.Visible = True
                    RMTLB1.Text = " x 10"
                    Call DRM_Start()
                    StartB = 1
                    RMTLB1.Visible = False
                    iRet = RmtDataUpd(UserID, 1)
                End If
            End If
        Else
            ' One press advances the cascade by one drum, because each line tests a flag before
            ' the next line sets it. A first press sets only DRMSTP, a second only DRMSTP2, a
            ' third DRMSTP3. Presses are ignored unless BotNow is "ストップして", which BOTHYO sets only
            ' while a drum waits for its stop.
            If e.KeyCode = Keys.Enter And DRMSTP And DRMSTP2 And BotNow = "ストップして" Then DRMSTP3 = True
            If e.KeyCode = Keys.Enter And DRMSTP And BotNow = "ストップして" Then DRMSTP2 = True
            If e.KeyCode = Keys.Enter And BotNow = "ストップして" Then DRMSTP = True
            ' Escape during a spin asks for confirmation, in English when CltureFlg is set.
            If e.KeyCode = Keys.Escape Then
                Dim ret As Long
                If CltureFlg Then
                    ret = MsgBox("Do you want to force close?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Confirmation")
                Else
                    ret = MsgBox("強制終了しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "確認")
                End If

                If ret = vbYes Then
                    ' FcEnd makes every running drum loop exit at its next tick and makes DRM_Stop
                    ' skip its result handling; DRM_Start then closes the form once the loops have
                    ' returned (under Mono a closed dialog is disposed at once, and the loops' DoEvents
                    ' would swallow the message that ends it).
                    FcEnd = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Walks the control tree depth first and attaches AllControl_MouseDown to every descendant,
    ''' but not to the control passed in; the form's own clicks go to Sltmain_MouseDown. Calling it
    ''' again would attach each handler twice.
    ''' </summary>
    Private Sub SetAll_MouseDown(ByVal ctrl As Control)
        If ctrl.HasChildren Then
            For Each child As Control In ctrl.Controls
                SetAll_MouseDown(child)
                AddHandler child.MouseDown, AddressOf AllControl_MouseDown
            Next
        End If
    End Sub
    ''' <summary>
    ''' Click handling for child controls. A right click shows the hidden drum window; otherwise
    ''' only clicks on the drum boxes, BOT1, LB1 or BOT2 go further. An idle left click starts a
    ''' spin, a left click during a spin advances the stop cascade, and an idle Shift right click
    ''' shows Ata_hyo when 本数表示 is set.
    ''' </summary>
    Public Sub AllControl_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim iRet As Boolean
        If PicBack.Visible = False And e.Button = Windows.Forms.MouseButtons.Right Then
            PicBack.Visible = True
            WakuPaintStart()
            If RmtFlg Then iRet = Rmtlothyo(UserID, 0)
            Exit Sub
        End If
        If PicBack.Visible = False Then Exit Sub
        Dim title As String = CType(sender, System.Windows.Forms.Control).Name
        ' Listed names fall through to the checks below; every other sender ends the handler.
        Select Case title
            Case "Drmg0", "Drmg1", "Drmg2"
            Case "BOT1", "LB1"
            Case "BOT2"
            Case Else
                Exit Sub
        End Select
        ' DRM_Start returns only when the spin is over, so the Exit Sub keeps the stop checks from
        ' running for the same click.
        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = False Then
            Call DRM_Start()
            Exit Sub
        End If
        ' Same one-flag-per-click order as the Enter key in Sltmain_KeyDown.
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP And DRMSTP2 And BotNow = "ストップして" Then DRMSTP3 = True
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP And BotNow = "ストップして" Then DRMSTP2 = True
        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT And BotNow = "ストップして" Then DRMSTP = True
        If DRMACT = False Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If 本数表示 And (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then Ata_hyo.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Load order: prepare input handling, hide the cursor, bind the drum boxes, read the settings
    ''' and probability data, size the form and drums, stop if no draws are left, then place the
    ''' drums at random.
    ''' </summary>
    Private Sub Sltmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clture_hyo()
        ' Lets the form's KeyDown see keys before the focused child control does.
        Me.KeyPreview = True
        PtFlg = 0
        'すべてのコントロールにマウスイベント追加
        Call SetAll_MouseDown(Me)
        ' Reduces flicker while the drum boxes are moved every tick.
        Me.DoubleBuffered = True
        Dim j As Integer
        Dim nam As String
        Dim wa As Long
        Dim qw As Long
        Dim Kot As Boolean
        'マウスカーソル表示
        wa = ShowCursor(-1)
        wa = ShowCursor(0)
        If マウス使用 = False Then wa = ShowCursor(0)
        AtahyoFlg = False
        ' Looks up Drmg0..2 by name in the form's own Controls collection. This has to happen
        ' before they are moved under PicBack below.
        For j = 0 To 2
            'drum controller定義
            nam = "Drmg" + CStr(j)
            DRMG(j) = Controls.Item(nam)
        Next j
        For j = 0 To 2
            AddHandler DRMG(j).MouseClick, AddressOf DRMG_MouseClick
        Next j
        ' Makes PicBack the viewport: each tall drum box is positioned relative to it and clipped
        ' to its 1.5-symbol height.
        Drmg0.Parent = PicBack
        Drmg1.Parent = PicBack
        Drmg2.Parent = PicBack
        FcEnd = False
        HonEnd = False
        ' Per-spin fields are reset, then the setting and probability reads run; the layout below
        ' uses the module values they leave, such as Drm_suu, DrmSizeValue and FormSizeA.
        Call Data_Init()
        Call KanriRead()
        Call KanRead1
        Call KanRead3
        Call KanRead5
        Call KanRead7
        Call KanRead9
        Call KanReadA
        Call KanReadB
        Call KanReadG
        Call KanReadH
        Call KanReadJ
        Call KanReadK
        Call RndSetRead()
        Call UsrRndRead
        Me.Text = SlotFormName              'タイトル
        ' Tick period of the hit-picture flash in milliseconds; for example, DINT9 = 20 gives 200
        ' ms per toggle.
        TMR_BK3.Interval = 10 * DINT9
        ' FormSizeA False uses the explicit size from FormSizeX/FormSizeY; True uses GAM_W/GAM_H,
        ' and GAMEN_SET_MAIN then puts the form at 0,0.
        If FormSizeA = False Then           'ドラム画面サイズ指定方法
            GAM_W2 = FormSizeX
            GAM_H2 = FormSizeY
        Else
            GAM_W2 = CType(GAM_W, Integer)
            GAM_H2 = CType(GAM_H, Integer)
        End If
        ' When DrmSizeA is False, each symbol cell is a DrmSizeValue square.
        If DrmSizeA = False Then            'ドラムサイズ指定方法
            DRM_W = DrmSizeValue
            DRM_H = DrmSizeValue
        End If
        If TopHyo Then Me.TopMost = True        '最前面表示選択
        ' Frame blinking is switched off at background transparency level 2 and above.
        If GamTrsLv >= 2 Then WakuUse = False
        If GamTrsLv >= 2 Then WakuUse = False       '背景透過の設定レベル
        Dim filecheck As Long
        ' FileLen throws when the drum strip bitmap is missing, so loading stops here before any
        ' layout; GamenSet_BOX opens the same file.
        filecheck = FileLen(SllotSagyouFolder + "\drmwork.bmp")
        '残り本数ゼロチェック
        If 残本数 <= 0 Then
            ' With no draws left, the remote-start timer is stopped, remote mode reports 3, a
            ' message is shown, and End terminates the whole application, not just this form.
            DispTmr.Enabled = False
            If RmtFlg Then Kot = RmtDataUpd(UserID, 3)
            If CltureFlg Then
                qw = MsgBox("There are no remaining lotteries." + vbCrLf + "Clear the data!" + vbCrLf + "Exit the software.", MsgBoxStyle.Exclamation, "State")
            Else
                qw = MsgBox("残り本数がありません。" + vbCrLf + "データをクリアしてください！" + vbCrLf + "ソフトを終了します。", MsgBoxStyle.Exclamation, "状態")
            End If
            End
        End If
        ' Order matters: GAMEN_SET_MAIN places PicBack and the frame, GamenSet_BOX sizes the drum
        ' boxes and fills Vdat and Hdat, and ImgSetInit then indexes Vdat.
        Call GAMEN_SET_MAIN()
        Call GamenSet_BOX()
        TEST_cnt = 0
        Call ImgSetInit()
        ' Remote mode enables DispTmr so spins can start without user input; both branches report
        ' the mode through RmtDataStb.
        If RmtFlg Then
            DispTmr.Enabled = True
            Kot = RmtDataStb(UserID, 1)
        Else
            Kot = RmtDataStb(UserID, 0)
        End If
    End Sub
    ''' <summary>
    ''' Replaces the labels' text with English when CltureFlg is set.
    ''' </summary>
    Private Sub Clture_hyo()
        If CltureFlg = True Then
            CmdSample.Text = "Trial version being tested"
            CmdLV.Text = "For rotation check Display"
        End If
    End Sub
    ''' <summary>
    ''' Clears the per-spin state: not spinning, no reach, and all three drums at speed zero.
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
    Private Sub DRMG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim mIndex As Integer
        mIndex = CtrlArr.GetIndex(sender, DRMG)
    End Sub
    ''' <summary>
    ''' Sizes and places the form, PIC1, the PicBack window, the frame rectangle, the transparency
    ''' masks, the trial label and the remote label from the form, drum and font settings.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()
        Dim j As Integer
        Dim GamRatio As Double
        Dim FontSZ As Single
        Dim FntSz1 As Integer
        Dim FntSz2 As Integer
        Dim FntSz3 As Integer
        Dim WkupX, WkupY, WkdownX, WkdownY As Single
        '　ゲーム全体位置、サイズ設定
        Call GamenHWChek()
        ' Height and width are set before the position, and PIC1 then covers the whole client area
        ' so it can show the stop picture over everything.
        Me.Height = GAM_H2
        Me.Width = GAM_W2
        ' Mono centres a dialog after Load, over the position set here; the framework before it.
        Me.StartPosition = FormStartPosition.Manual
        If FormSizeA = False Then
            Me.Left = FormPlaceX
            Me.Top = FormPlaceY
        Else
            Me.Top = 0
            Me.Left = 0
        End If
        PIC1.Height = Me.Height
        PIC1.Width = Me.Width
        PIC1.Left = 0
        PIC1.Top = 0
        GamRatio = GAM_H2 / GAM_W2
        '　回転枠ボックスサイズ設定


        PicBack.Width = 3 * DRM_W + 1
        ' The window is three symbols wide and 1.5 symbols tall: a full symbol plus a quarter
        ' above and below. With DRM_H = 200 it is 300 px tall, and Vdat's +DRM_H/4 places the
        ' centred symbol from 50 to 250.
        PicBack.Height = DRM_H + DRM_H / 2
        Dim TopMad As Integer
        Dim ppy As Single
        ' Vertical offset that would centre the window. It is used only to record DrmPlaceY2 when
        ' the window is placed at the fixed 50,50.
        ppy = (GAM_H2 - PicBack.Height) / 2
        ' With FormSizeA the window goes to DrmPlaceX/DrmPlaceY. BkSpGamUse overrides both cases
        ' by subtracting the BkSpXX/BkSpYY offset.
        If FormSizeA Then
            PicBack.Left = CType(DrmPlaceX, Integer)
            PicBack.Top = CType(DrmPlaceY, Integer)
            DrmPlaceX2 = CType(DrmPlaceX, Integer)
            DrmPlaceY2 = CType(DrmPlaceY, Integer)
        Else
            PicBack.Left = 50
            PicBack.Top = 50
            DrmPlaceY2 = CType(ppy, Integer)
            DrmPlaceX2 = PicBack.Left
        End If
        If BkSpGamUse Then
            PicBack.Left = DrmPlaceX - BkSpXX
            PicBack.Top = DrmPlaceY - BkSpYY
            DrmPlaceX2 = DrmPlaceX - BkSpXX
            DrmPlaceY2 = DrmPlaceY - BkSpYY
        End If


        '　カウンター及びメッセージパネルフォントサイズ設定

        FontSZ = DrmSizeValue / 10
        Dim PN1Size, PN2Size, Pn3Size As Integer
        PN1Size = CType(DrmSizeValue / 6, Integer)

        Dim WkSize As Integer
        ' WakuW is rounded down to even, so half of it is a whole number. The rectangle starts
        ' half a pen width outside the window and is a full pen width larger. For WakuW = 7:
        ' WkSize 3, WakuW 6, and the pen's inner edge lies on the window's edge.
        WkSize = CType(Int(WakuW / 2), Integer)
        WakuW = 2 * WkSize
        wkx1 = PicBack.Left - WkSize
        wky1 = PicBack.Top - WkSize
        wkx2 = PicBack.Width + WakuW
        wky2 = PicBack.Height + WakuW
        ' At transparency level 2 and above, two labels in the transparency colour cover the top
        ' and bottom quarter strips, so only the centred row of symbols shows through.
        If 2 <= GamTrsLv Then
            LMASK1.Visible = True
            LMASK2.Visible = True
            LMASK1.Text = ""
            LMASK1.Left = PicBack.Left
            LMASK1.Top = PicBack.Top
            LMASK1.Width = PicBack.Width
            LMASK1.Height = CType(DRM_H / 4 + 1, Integer)
            LMASK1.BackColor = ColorTranslator.FromWin32(DrmTrsColor)
            LMASK2.Text = ""
            LMASK2.Left = PicBack.Left
            LMASK2.Top = CType(PicBack.Top + DRM_H + DRM_H / 4, Integer)
            LMASK2.Width = LMASK1.Width
            LMASK2.Height = CType(DRM_H / 4 + 1, Integer)
            LMASK2.BackColor = ColorTranslator.FromWin32(DrmTrsColor)
        Else
            LMASK1.Visible = False
            LMASK2.Visible = False
        End If
        ' Level 2 makes DrmTrsColor see-through; level 1 uses the fixed colour 255,254,255 as the
        ' key instead.
        If GamTrsLv = 2 Then 'TranceColor    2=実画面の背景を透過させる
            Me.BackColor = ColorTranslator.FromWin32(DrmTrsColor)
            Me.TransparencyKey = ColorTranslator.FromWin32(DrmTrsColor)
        End If
        If GamTrsLv = 1 Then 'TranceColor    1=実画面の背景を透過させる
            Me.BackColor = Color.FromArgb(255, 254, 255)
            Me.TransparencyKey = Color.FromArgb(255, 254, 255)    'ピンク
        End If
        ' Puts the form into its idle stage: frame colour, go cursor and BotNow text.
        BOTHYO("スタート")
        ' Only at level 0 is the picture in BackGamFNM stretched over the form; the other levels
        ' rely on the transparency colours set above.
        If GamTrsLv = 0 Then
            '背景設定(貼り付け)
            Me.BackgroundImageLayout = ImageLayout.Stretch
            Me.BackgroundImage = LoadCopy(BackGamFNM)
        End If
        ' When IDnum is False the trial label is shown, as wide as the frame and three fifths of a
        ' symbol below the window's top; otherwise it is shrunk to nothing and hidden.
        If IDnum = False Then
            CmdSample.Width = CType(wkx2, Integer)
            CmdSample.Left = CType(wkx1, Integer)
            CmdSample.Visible = True
            CmdSample.Height = CType(DrmSizeValue / 4, Integer)
            CmdSample.Top = CType(DrmPlaceY2 + 3 * DrmSizeValue / 5, Integer)
            FntSz1 = CType(DrmSizeValue / 8, Integer)
            CmdSample.Font = New Font("Arial", FntSz1, System.Drawing.FontStyle.Regular)
        Else
            CmdSample.Left = 0
            CmdSample.Top = 0
            CmdSample.Width = 0
            CmdSample.Height = 0
            CmdSample.Visible = False
        End If

        ' The label is autosized with a "*" placeholder, and DoEvents lets that layout take place,
        ' so its natural height can be measured after the font is chosen.
        RMTLB1.Visible = False
        RMTLB1.AutoSize = True
        Application.DoEvents()
        RMTLB1.Text = "*"
        Dim wwf As Single
        Dim dfsize As Integer

        ' RmtSize 0, 1 or 2 picks the remote label font as a third, a fifth or an eighth of
        ' DrmSizeValue.
        Select Case RmtSize
            Case 0
                dfsize = CType(Int(DrmSizeValue / 3), Integer)
            Case 1
                dfsize = CType(Int(DrmSizeValue / 5), Integer)
            Case 2
                dfsize = CType(Int(DrmSizeValue / 8), Integer)
        End Select
        RMTLB1.ForeColor = ColorTranslator.FromWin32(RmtFontCol)
        If RmtFontItalic = 1 And RmtFontBold = 1 Then
            RMTLB1.Font = New Font(RmtFontName, dfsize, FontStyle.Italic Or FontStyle.Bold)
        End If
        If RmtFontItalic = 1 And RmtFontBold = 0 Then RMTLB1.Font = New Font(RmtFontName, dfsize, FontStyle.Bold)
        If RmtFontItalic = 0 And RmtFontBold = 1 Then RMTLB1.Font = New Font(RmtFontName, dfsize, FontStyle.Italic)
        If RmtFontItalic = 0 And RmtFontBold = 0 Then RMTLB1.Font = New Font(RmtFontName, dfsize)
        Dim MojSs As Integer
        ' Height of the autosized label in the chosen font, kept before AutoSize is turned off.
        MojSs = RMTLB1.Height
        ' In remote mode the label is fixed at 90% of the form width with a 5% margin on each side
        ' and the measured height, with its top set by RmtSize, and is left hidden and empty until
        ' a spin is announced.
        If RmtFlg Then
            Application.DoEvents()
            RMTLB1.AutoSize = False
            RMTLB1.Text = "*"
            RMTLB1.Width = CType(0.9 * GAM_W2, Integer)
            RMTLB1.Left = CType(0.05 * GAM_W2, Integer)
            RMTLB1.Height = MojSs
            Select Case RmtSize
                Case 0
                    RMTLB1.Top = 0
                Case 1
                    RMTLB1.Top = CType(DrmSizeValue / 10, Integer)
                Case 2
                    RMTLB1.Top = CType(DrmSizeValue / 7, Integer)
            End Select
            RMTLB1.Visible = True
            RMTLB1.Text = ""
            RMTLB1.Visible = False
        Else
            ' Without remote mode the label is reduced to zero size.
            RMTLB1.Left = 0
            RMTLB1.Top = 0
            RMTLB1.Width = 0
            RMTLB1.Height = 0
        End If

    End Sub
    ''' <summary>
    ''' Sizes the three drum boxes, gives each a copy of the strip bitmap, puts them side by side,
    ''' and derives the speed limits and the stop tables Vdat and Hdat from the symbol height.
    ''' </summary>
    Private Sub GamenSet_BOX()
        Dim IDX As Short
        '　回転枠ボックスサイズ設定
        Dim wwob As Integer
        For IDX = 0 To 2
            ' Each box is Drm_suu + 2 symbols tall, so the 1.5-symbol window is still covered at
            ' the wrap point. For Drm_suu = 8 and DRM_H = 200, the box is 2000 px tall, HeGK is
            ' 1600, and even at Top -1600 the box reaches 400 px into the window.
            DRMG(IDX).Height = CType(DRM_H * (Drm_suu + 2), Integer)
            DRMG(IDX).Width = CType(DRM_W, Integer)
            DRMG(IDX).BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Next IDX
        Dim filecheck As Long
        ' The bitmap is read through a stream and copied into three new Bitmaps, because an Image
        ' made by FromStream needs its stream to stay open; the copies let the source and the
        ' stream be closed at once.
        Dim fileStream As New System.IO.FileStream(SllotSagyouFolder + "\drmwork.bmp", System.IO.FileMode.Open)
        Dim drmSrc As Image = System.Drawing.Image.FromStream(fileStream)
        DRMG(0).Image = New Bitmap(drmSrc)
        DRMG(1).Image = New Bitmap(drmSrc)
        DRMG(2).Image = New Bitmap(drmSrc)
        drmSrc.Dispose()
        fileStream.Close()
        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0
        DRMG(0).Left = 0
        DRMG(1).Left = CType(DRM_W, Integer)
        DRMG(2).Left = CType(2 * DRM_W, Integer)
        DRMG(0).Width = CType(DRM_W, Integer)
        DRMG(1).Width = CType(DRM_W, Integer)
        DRMG(2).Width = CType(DRM_W, Integer)
        ' One full cycle of symbols, and the size of every wrap.
        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        ' Top speeds per drum; see the TopSpeed1 field for a worked value.
        TopSpeed1 = Int(10 * HeSig / 最高速度1)
        TopSpeed2 = Int(10 * HeSig / 最高速度2)
        TopSpeed3 = Int(10 * HeSig / 最高速度3)
        ' Acceleration and deceleration steps are kept at no less than 1 px per tick; for DRM_H =
        ' 150, Int(150 / 200) = 0 becomes 1.
        TopINC = Int(HeSig / 200)
        TopDEC = Int(HeSig / 500)
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1
        Dim i As Short
        ' For k from 2 to Drm_suu, Vdat(k) = -DRM_H * (k - 1) + DRM_H / 4. With DRM_H 200 this
        ' gives Vdat(2) = -150 and Vdat(8) = -1350. Symbol 1 uses the position one full cycle
        ' further, -1550, instead of +50, which would be outside the wrap range.
        For i = 1 To Drm_suu - 1
            Vdat(i + 1) = CType((-DRM_H) * i + DRM_H / 4, Long)
        Next i
        Vdat(1) = CType((-DRM_H) * Drm_suu + DRM_H / 4, Long)
        ' Hdat has no quarter offset; DrmSabun subtracts HeSig / 4 from a position before
        ' comparing it with Hdat.
        For i = 1 To Drm_suu
            Hdat(i) = (-DRM_H) * (i - 1)
        Next i
    End Sub
    ''' <summary>
    ''' Runs one complete spin, and returns only when it is over. It checks for the end of stock,
    ''' shows the trial notices, picks the direction, draws the result, sets up patterns 15 and 16,
    ''' spins, runs the reach routine for StopPT, and finishes in DRM_Stop.
    ''' </summary>
    Private Sub DRM_Start()
        Dim DmSr As Integer
        Dim ret As Boolean
        Dim jkyu As Integer
        Dim RNWRT As Single

        '終了確認1
        If CHECK_END("終了チェック") Then Me.Close() : Exit Sub
        ' Usage time is checked only outside remote mode and when UserID is not "SampleID".
        If RmtFlg = False And UserID <> "SampleID" Then Call UseTimeCheck()
        Dim kk As Long
        ' Shows the side panel's spinning picture; see BkGamSet.
        kk = BkGamSet(1)
        BOTHYO("加速")
        WaitCnt = 0
        Randomize()
        '乱数発生
        RNWRT = 0.2
        ' Each spin has a 20% chance of a trial notice, 30% once more than 15 notices have been
        ' shown. Only shown notices raise TEST_cnt.
        If TEST_cnt > 15 Then RNWRT = 0.3
        If IDnum = False Then
            If CltureFlg = True Then
                If Rnd() < RNWRT Then
                    kk = MsgBox("This software is a trial version. If you want to use it, please purchase the product." + vbCrLf + "Please see Help for how to purchase products.", MsgBoxStyle.Exclamation, "Trial Version Limitations")
                    TEST_cnt = TEST_cnt + 1
                    ' Every third notice (TEST_cnt 3, 6, 9, ...) is followed by a stronger one.
                    If TEST_cnt Mod 3 = 0 Then
                        kk = MsgBox("This software is a trial version." + vbCrLf + "Use beyond the scope of the trial is not allowed.", MsgBoxStyle.Critical, "Trial Version Limitations")
                    End If
                End If
                ' At exactly 30 notices a termination warning is shown, but the spin goes on.
                If TEST_cnt = 30 Then
                    kk = MsgBox("Trial versions cannot be used continuously.If you wish to use the product, please purchase the product. " + vbCrLf + "Erase the software when not in use." + vbCrLf + "Terminates the process.", MsgBoxStyle.Critical, "Trial Version Limitations")
                End If
                ' From the 36th notice on, 初回登録 is set and saved with KanriWrite, and the form
                ' closes without spinning.
                If TEST_cnt > 35 Then
                    kk = MsgBox("Trial versions cannot be used continuously.If you wish to use the product, please purchase the product. " + vbCrLf + "Erase the software when not in use." + vbCrLf + "Terminates the process.", MsgBoxStyle.Critical, "Trial Version Limitations")
                    kk = MsgBox("Settings have been initialized.", MsgBoxStyle.Critical, "Trial Version Limitations")
                    初回登録 = True
                    Call KanriWrite()
                    Me.Close()
                    Exit Sub
                End If
            Else
                If Rnd() < RNWRT Then
                    kk = MsgBox("このソフトは試用版です。" + vbCrLf + "ご使用になりたい場合は商品をご購入してください。" + vbCrLf + "商品の購入方法はヘルプをご覧ください。", MsgBoxStyle.Exclamation, "試用版の制限")
                    TEST_cnt = TEST_cnt + 1
                    If TEST_cnt Mod 3 = 0 Then
                        kk = MsgBox("このソフトは試用版です。" + vbCrLf + "試用の範囲を越えた使用はできません。", MsgBoxStyle.Critical, "試用版の制限")
                    End If
                End If
                If TEST_cnt = 30 Then
                    kk = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " + vbCrLf + "使用しない場合はソフトを消去してください。" + vbCrLf + "処理を終了します。", MsgBoxStyle.Critical, "試用版の制限")
                End If
                If TEST_cnt > 35 Then
                    kk = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " + vbCrLf + "使用しない場合はソフトを消去してください。" + vbCrLf + "処理を終了します。", MsgBoxStyle.Critical, "試用版の制限")
                    kk = MsgBox("設定が初期化されました。", MsgBoxStyle.Critical, "試用版の制限")
                    初回登録 = True
                    Call KanriWrite()
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If
        ' RollSyu 0 and 1 fix the direction, 2 reverses it on every spin, and 3 picks it at
        ' random.
        If RollSyu = 0 Then DrmForw = 0
        If RollSyu = 1 Then DrmForw = 1
        If RollSyu = 2 Then
            If DrmForw = 1 Then
                DrmForw = 0
            Else
                DrmForw = 1
            End If
        End If
        If RollSyu = 3 Then
            If Rnd() < 0.5 Then
                DrmForw = 0
            Else
                DrmForw = 1
            End If
        End If
        ' Guards against starting a second spin while one is running.
        If DRMACT = False Then
            Call Data_Init()
            Call Data_cr()
            ' Set by CHECK_END; the form is already closing, so nothing is spun.
            If HonEnd Then Exit Sub
            If IDnum = False Then
                ' Only on odd draw numbers is the trial label visible.
                If TyuNum Mod 2 = 1 Then
                    CmdSample.Visible = True
                Else
                    CmdSample.Visible = False
                End If
            End If

            If CltureFlg = True Then
                CmdSample.Text = "*** Trial version being tested(" + CType(TyuNum, String) + ") ***"
            Else
                CmdSample.Text = "*** 試用版のテスト中(" + CType(TyuNum, String) + ") ***"
            End If
            開始 = timeGetTime()
            ' 開始 marks the start of the spin, from which DrmMovAct level 4 measures 停止時間.
            DRMACT = True
            '停止時表示ピクチャー
            If StpFrsh Then
                ' When StpFrsh is on and the result is a hit, the hit picture for that symbol is
                ' loaded into PIC1 and StpFrshGam tells DRM_Stop to flash it. An empty AtaGam
                ' entry clears the picture and turns the flash off.
                If SD1 = SD2 And SD2 = SD3 Then
                    If Trim(AtaGam(SD1 - 1)) <> "" Then
                        SetPicImage(PIC1, AtaGam(SD1 - 1))
                        StpFrshGam = True
                    Else
                        PIC1.Image = Nothing
                        StpFrshGam = False
                    End If
                End If
            End If
            ' Pattern 15 first lands all three drums on the last symbol and keeps the real result
            ' in PreSD1..3 for DRM_RCHSTP7 to restore. If the real symbol already is the last one,
            ' or the last one would not start a reach, the ordinary stop 1 is used instead.
            If StopPT = 15 Then
                If SD1 = Drm_suu Or Drm_suu >= ReachCut Then
                    StopPT = 1
                Else
                    PreSD1 = SD1
                    PreSD2 = SD2
                    PreSD3 = SD3
                    SD1 = Drm_suu
                    SD2 = Drm_suu
                    SD3 = Drm_suu
                End If
            End If
            ' Pattern 16 first stops drums 1 and 2 on the symbol next to SD3 against the spin
            ' direction, so DRM_RCHSTP8 can roll them one symbol forward onto it. Going up
            ' (DrmForw 0), SD3 = 1 gives Drm_suu.
            If StopPT = 16 Then
                PreSD1 = SD1
                PreSD2 = SD2
                PreSD3 = SD3
                If DrmForw = 0 Then
                    DmSr = SD3 - 1
                    If DmSr = 0 Then DmSr = Drm_suu
                    SD1 = DmSr
                    SD2 = DmSr
                Else
                    DmSr = SD3 + 1
                    If DmSr > Drm_suu Then DmSr = 1
                    SD1 = DmSr
                    SD2 = DmSr
                End If
            End If
            ' Returns either with all three drums stopped, or at level 26 with REACH_STP set and
            ' drum 3 still spinning.
            Call DrmMovAct()
            ' Only a reach reaches this branch. Patterns 12 to 16 and 22 to 24 first stop drum 3
            ' beside SD2 (or on SD3 for 15 and 16) with DRM_RCHSTP4PRE, then run their own
            ' routine. A StopPT outside the list leaves drum 3 spinning.
            If REACH_STP Then
                kk = BkGamSet(2)
                Select Case StopPT
                    Case 1, 2
                        Call DRM_RCHSTP1()   '3th drum stop
                    Case 11
                        Call DRM_RCHSTP2()   '3th down & drum stop
                    Case 12
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP4()   'drum reverse
                    Case 13
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP5()   '1th055 step back->up
                    Case 14
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP6()   '1th055 step up->back
                    Case 15
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP7()   'match drum & stop
                    Case 16
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP8()   'match drum when 1th
                    Case 21
                        ' Pattern 21 retargets drum 3 to the neighbour of SD2 that comes next in
                        ' the spin direction; DRM_RCHSTP3 first stops it on SD2, then creeps on to
                        ' that neighbour.
                        If DrmForw = 0 Then
                            SD3 = SD2 + 1
                            If SD3 > Drm_suu Then SD3 = 1
                        Else
                            SD3 = SD2 - 1
                            If SD3 = 0 Then SD3 = Drm_suu
                        End If
                        Call DRM_RCHSTP3()   '1smal down -> up 3th03 drum stop (level high)
                    Case 22
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP4()   'drum reverse
                    Case 23
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP5()   '1th055 step back->up
                    Case 24
                        Call DRM_RCHSTP4PRE()
                        Call DRM_RCHSTP6()   '1th055 step up->back
                    Case Else
                        'N/A
                End Select
            End If
            ' Runs even after a forced close was requested, but returns at once when FcEnd is set.
            Call DRM_Stop()
        End If
        If FcEnd Then Me.Close()
    End Sub
    ''' <summary>
    ''' Sets each drum box to a random whole symbol, from 1 to Drm_suu. Any error while doing so
    ''' shows the drum data message and End terminates the application.
    ''' </summary>
    Private Sub ImgSetInit()
        On Error GoTo IMG_ERROR
        Dim StPT1, StPT2, StPT3 As Integer
        Randomize()
        StPT1 = Int(Drm_suu * Rnd()) + 1
        StPT2 = Int(Drm_suu * Rnd()) + 1
        StPT3 = Int(Drm_suu * Rnd()) + 1
        ' The start positions come from Vdat, so GamenSet_BOX must have run first.
        NTop1 = Vdat(StPT1)
        NTop2 = Vdat(StPT2)
        NTop3 = Vdat(StPT3)
        DRMG(0).Left = 0
        DRMG(1).Left = CType(DRM_W, Integer)
        DRMG(2).Left = 2 * CType(DRM_W, Integer)
        DRMG(0).Top = CType(NTop1, Integer)
        DRMG(1).Top = CType(NTop2, Integer)
        DRMG(2).Top = CType(NTop3, Integer)
        Exit Sub
IMG_ERROR:
        Dim kot As Long
        If CltureFlg Then
            kot = MsgBox("Drum data is abnormal." + vbCrLf + "Re-register the drum data.", MsgBoxStyle.Exclamation, "ERROR")
        Else
            kot = MsgBox("ドラムデータ異常です。" + vbCrLf + "ドラムデータを再登録してください。", MsgBoxStyle.Exclamation, "ERROR")
        End If
        End
    End Sub
    ''' <summary>
    ''' Stage machine for a full spin. Each tick waits 回転間隔1 ms, measures each drum's remaining
    ''' distance to its target, advances DrmActLevel, moves the drums and pumps messages. Levels 1-4
    ''' accelerate and wait, 5-14 stop drum 1, 15-24 drum 2, 26 may hand drum 3 to a reach, and
    ''' 27-35 stop drum 3.
    ''' </summary>
    Private Sub DrmMovAct()
        '回転開始音符
        Dim SDF1, SDF2, SDF3 As Long
        ' Sound 0 and frame pattern 0 mark the spin start.
        Call SndGO(0)
        Call Waku_GO(0)
        DrmActLevel = 1
        NextDrmMovCnt = 0
        Do
            Dim lngJunk8, lngJunk10, lngJunk12 As Long
            ' A forced close leaves the drums where they are.
            If FcEnd Then Exit Sub
            lngJunk10 = CType(TMwaitMM(回転間隔1), Long)
            ' SDF1..3 are each drum's remaining pixels to its target symbol in the spin direction,
            ' taken before this tick's move.
            If DrmForw = 0 Then
                SDF1 = DrmSabun(NTop1, SD1, 0)
                SDF2 = DrmSabun(NTop2, SD2, 0)
                SDF3 = DrmSabun(NTop3, SD3, 0)
            Else
                SDF1 = DrmSabun(NTop1, SD1, 1)
                SDF2 = DrmSabun(NTop2, SD2, 1)
                SDF3 = DrmSabun(NTop3, SD3, 1)
            End If

            ' Drum 1 accelerates from tick 1, drum 2 once the count reaches 動作間隔, and drum 3 at
            ' twice that; for 動作間隔 = 10 these are ticks 10 and 20. Each active drum gains TopINC
            ' per tick until it reaches its top speed.
            NextDrmMovCnt = NextDrmMovCnt + 1
            Select Case DrmActLevel
                Case 1
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NextDrmMovCnt >= 動作間隔 Then DrmActLevel = 2
                Case 2
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC
                    If NextDrmMovCnt >= 2 * 動作間隔 Then DrmActLevel = 3
                Case 3
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 = NTopAdd1 + TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 = NTopAdd2 + TopINC
                    If NTopAdd3 < TopSpeed3 Then NTopAdd3 = NTopAdd3 + TopINC
                    ' Waits until drum 3 is at full speed, then offers the stop cursor, unless a
                    ' stop was already requested during acceleration.
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4
                        If DRMSTP = False Then
                            If BotNow <> "ストップして" Then Call BOTHYO("ストップ")
                        End If
                    End If
                    NextDrmMovCnt = 0
                ' Full-speed phase. It ends when a stop is requested, or when more than 停止時間
                ' seconds have passed since 開始; for 停止時間 = 5, the stop is forced about 5 s after
                ' the spin started.
                Case 4
                    停止 = timeGetTime()
                    経過 = (CDbl(停止) - CDbl(開始)) / 1000
                    If DRMSTP Then
                        DrmActLevel = 5
                        If BotNow = "ストップして" Then Call BOTHYO("減速")
                    End If
                    If 経過 > CType(停止時間, Object) Then
                        DRMSTP = True
                        DrmActLevel = 5
                        If BotNow = "ストップして" Then Call BOTHYO("減速")
                    End If
                Case 5
                    ' Waits until drum 1 has come within one top-speed step of its target. Braking
                    ' at level 6 starts when it is 1-2 symbols away, which happens on the approach
                    ' that follows.
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then DrmActLevel = 6
                Case 6
                    ' Braking halves the speed each time the distance halves: TopSpeed/2 under 2
                    ' symbols, /4 under 1, /8 under 1/2, /16 under 1/4, /32 under 1/8. Any stage
                    ' jumps to 3 px once under 80 px. With HeSig 200 and TopSpeed 50, the 80 px
                    ' rule takes over at level 9.
                    If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If
                Case 7
                    If SDF1 < HeSig Then
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        If SDF1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 8
                    If SDF1 < HeSig / 2 Then
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If SDF1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 9
                    If SDF1 < HeSig / 4 Then
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If SDF1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 10
                    If SDF1 < HeSig / 8 Then
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11
                        If SDF1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 11
                    If SDF1 < 80 Then
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If
                ' The last approach slows to 2 px under 30 px and 1 px under 10 px, so the
                ' position cannot skip over the target when level 14 tests for exact equality.
                Case 12
                    If SDF1 < 30 Then
                        NTopAdd1 = 2
                        DrmActLevel = 13
                    End If
                Case 13
                    If SDF1 < 10 Then
                        NTopAdd1 = 1
                        DrmActLevel = 14
                    End If
                Case 14
                    If NTop1 = Vdat(SD1) Then
                        ' With StopHow = 1, drum 2 waits at level 15 for its own stop request or
                        ' for 停止時間 seconds; otherwise it starts braking at once.
                        If StopHow = 1 Then
                            開始BT2 = timeGetTime()
                            DrmActLevel = 15
                        Else
                            DrmActLevel = 16
                        End If
                        NTopAdd1 = 0
                        Call SndGO(1)
                    End If
                ' Waiting for the second request; 開始BT2 marks when drum 1 stopped.
                Case 15
                    If BotNow <> "ストップして" Then Call BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT2 = (CDbl(停止) - CDbl(開始BT2)) / 1000
                    If DRMSTP2 Then DrmActLevel = 16
                    If 経過BT2 > CType(停止時間, Object) Then
                        DRMSTP2 = True
                        DrmActLevel = 16
                    End If
                ' Drum 2 brakes with the same thresholds as drum 1, using SDF2 and TopSpeed2.
                Case 16
                    If BotNow = "ストップして" Then Call BOTHYO("減速")
                    If HeSig < SDF2 And SDF2 < 2 * HeSig Then
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 17
                    End If
                Case 17
                    If SDF2 < HeSig Then
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 18
                        If SDF2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 18
                    If SDF2 < HeSig / 2 Then
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 19
                        If SDF2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 19
                    If SDF2 < HeSig / 4 Then
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 20
                        If SDF2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 20
                    If SDF2 < HeSig / 8 Then
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 21
                        If SDF2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 21
                    If SDF2 < 80 Then
                        NTopAdd2 = 3
                        DrmActLevel = 22
                    End If
                Case 22
                    If SDF2 < 30 Then
                        NTopAdd2 = 2
                        DrmActLevel = 23
                    End If
                Case 23
                    If SDF2 < 10 Then
                        NTopAdd2 = 1
                        DrmActLevel = 24
                    End If
                Case 24
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        If StopHow = 1 Then
                            開始BT3 = timeGetTime()
                            DrmActLevel = 25
                        Else
                            DrmActLevel = 26
                        End If
                        ' Drums 1 and 2 match on a symbol below ReachCut: SndGO(2) and frame
                        ' pattern 1 play; any other stop plays SndGO(1). For ReachCut = 4, a match
                        ' on symbol 3 qualifies and one on symbol 5 does not.
                        If SD1 = SD2 Then
                            If SD1 < ReachCut Then
                                Call SndGO(2)
                                Call Waku_GO(1)
                            Else
                                Call SndGO(1)
                            End If
                        Else
                            Call SndGO(1)
                        End If

                    End If
                ' Waiting for the third request; 開始BT3 marks when drum 2 stopped.
                Case 25
                    If BotNow <> "ストップして" Then Call BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT3 = (CDbl(停止) - CDbl(開始BT3)) / 1000
                    If DRMSTP3 Then DrmActLevel = 26
                    If 経過BT3 > CType(停止時間, Object) Then
                        DRMSTP3 = True
                        DrmActLevel = 26
                    End If
                Case 26
                    If BotNow = "ストップして" Then Call BOTHYO("減速")
                    DrmActLevel = 27
                    ' On a reach, 開始2 starts the reach timer and the loop returns with drum 3
                    ' still moving at full speed; the reach routines measure リーチ時間 from 開始2.
                    ' Without a reach, level 27 goes on to brake drum 3.
                    If SD1 = SD2 Then
                        If SD1 < ReachCut Then
                            REACH_STP = True
                            開始2 = timeGetTime()
                            Exit Sub
                        End If
                    End If
                ' Drum 3 brakes with the same thresholds, and level 36 ends the loop.
                Case 27
                    If HeSig < SDF3 And SDF3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 28
                    End If
                Case 28
                    If SDF3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 29
                        If SDF3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 29
                    If SDF3 < HeSig / 2 Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 30
                        If SDF3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 30
                    If SDF3 < HeSig / 4 Then
                        NTopAdd3 = TopSpeed3 / 16
                        DrmActLevel = 31
                        If SDF3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 31
                    If SDF3 < HeSig / 8 Then
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 32
                        If SDF3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 32
                    If SDF3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 33
                    End If
                Case 33
                    If SDF3 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 34
                    End If
                Case 34
                    If SDF3 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 35
                    End If
                Case 35
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 36
                        NTopAdd3 = 0
                    End If
            End Select

            ' Moves every drum by its step, stopped drums by 0. Crossing the range jumps exactly
            ' one cycle: with HeGK 1600, -1590 - 50 = -1640 becomes -40.
            If DrmForw = 0 Then
                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then NTop1 = NTop1 + HeGK
                NTop2 = NTop2 - NTopAdd2
                If NTop2 < -HeGK Then NTop2 = NTop2 + HeGK
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then NTop1 = NTop1 - HeGK
                NTop2 = NTop2 + NTopAdd2
                If NTop2 > 0 Then NTop2 = NTop2 - HeGK
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If


            ' The box positions are updated only after all three are computed, and DoEvents then
            ' lets the paint, key, mouse and timer handlers run before the next tick.
            DRMG(0).Top = CType(NTop1, Integer)
            DRMG(1).Top = CType(NTop2, Integer)
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()
            ' Only reached when drum 3 has stopped without a reach.
            If DrmActLevel = 36 Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Reach stop for patterns 1 and 2. Drum 3 keeps spinning until リーチ時間 seconds after 開始2, or
    ''' until the third stop request, then brakes to SD3 while drums 1 and 2 stay still.
    ''' </summary>
    Private Sub DRM_RCHSTP1()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim preSD2 As Integer
        Dim lngJunk13 As Long
        ' Stage numbers here are local to this routine; they do not continue DrmMovAct's sequence.
        DrmActLevel = 19
        Do
            If FcEnd Then Exit Sub
            ' Reach loops tick at 回転間隔3 ms instead of 回転間隔1.
            lngJunk13 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop3, SD3, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop3, SD3, 1), Long)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    ' With StopHow = 1, level 25 of DrmMovAct has always set DRMSTP3 by now, so
                    ' this wait ends at once.
                    If 経過2 >= CType(リーチ時間, Object) Then DrmActLevel = 20
                    If DRMSTP3 Then DrmActLevel = 20
                Case 20
                    ' Braking starts 2-4 symbols out at a quarter of top speed, then TopSpeed/6
                    ' under 2 symbols, 4 px under 1 symbol, 3 px under 150, 2 under 80 and 1 under
                    ' 30, and stops on exact equality.
                    If 2 * HeSig < SDF1 And SDF1 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 4
                    End If
                Case 21
                    If SDF1 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 6
                        DrmActLevel = 22
                        If SDF1 < 1 * HeSig Then
                            NTopAdd3 = 4
                            DrmActLevel = 23
                        End If
                    End If
                Case 22
                    If SDF1 < 1 * HeSig Then
                        NTopAdd3 = 4
                        DrmActLevel = 23
                        If SDF1 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If SDF1 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If

                    End If
                Case 23
                    If SDF1 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If SDF1 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If
                Case 24
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If SDF1 < 30 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If
                Case 26
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        NTopAdd3 = 0
                    End If
            End Select
            ' Only drum 3 moves here.
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()
            If DrmActLevel = 27 Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Ends a spin. It saves the probability state, shows the hit or miss with sound, frame,
    ''' pictures and dialogs, reports to remote mode, writes the log, then clears the spin flags and
    ''' returns to the idle stage.
    ''' </summary>
    Private Sub DRM_Stop()
        Dim rt As Single
        Dim ret As Boolean
        ' After a forced close, nothing is saved or shown.
        If FcEnd Then Exit Sub
        ' The counts changed by 確率調整 and 確率変更計算 for this spin are written before the result is
        ' shown.
        Call RndRelWrite_MAIN()
        Call UsrRndWrite
        '終了したあとの処理
        BOTHYO("停止")
        Dim preSD2, lngJunk As Long
        Dim KOtemp As Long

        ' All three match: WIN_NO becomes the symbol number, the frame blinks pattern 2, and
        ' symbol 1 gets SndGO(5) while other hits get SndGO(4).
        If SD1 = SD2 And SD2 = SD3 Then
            'あたり音
            KOtemp = BkGamSet(3)
            WIN_NO = SD1
            Call Waku_GO(2)
            If SD1 = 1 Then
                Call SndGO(5)
            Else
                Call SndGO(4)
            End If
            ' With a hit picture, messages are pumped until TMR_BK3_Tick switches itself off after
            ' アタリ静止時間 seconds, flashing PIC1 in the meantime; otherwise this simply waits that
            ' many seconds.
            If StpFrsh And StpFrshGam Then
                開始9 = timeGetTime()
                TMR_BK3.Enabled = True
                Do
                    Application.DoEvents()
                    If TMR_BK3.Enabled = False Then Exit Do
                Loop
            Else
                lngJunk = TMwaitMM(1000 * アタリ静止時間)
            End If
            ' Frame blinking stops before the result dialog.
            Call Waku_STP()
            lngJunk = TMwaitMM(100)
            If アタリ表示 Then SltHyo.ShowDialog()
        Else
            ' Miss: the idle panel returns, SndGO(3) plays, and the frame stops before the ハズレ静止時間
            ' wait.
            KOtemp = BkGamSet(0)
            Call SndGO(3)
            '音が切れるまでセリフが出ないように改善　2020/10/10
            Call Waku_STP()
            lngJunk = TMwaitMM(1000 * ハズレ静止時間)
            ' WIN_NO is 9 after a reach and 10 without one. It is set again outside the display
            ' branch, so the log gets it even when no dialog is shown.
            If ハズレ表示 Then
                If REACH_STP Then
                    WIN_NO = 9
                Else
                    WIN_NO = 10
                End If
                SltHyo.ShowDialog()
            End If
            If REACH_STP Then
                WIN_NO = 9
            Else
                WIN_NO = 10
            End If
        End If
        Dim rrr As Boolean
        ' Remote mode reports the result with code 2.
        If RmtFlg Then rrr = RmtDataUpd(UserID, 2)
        ' The log must be written before REACH_STP is cleared below, since LogFileWrite reads it.
        If LogUse Then Call LogFileWrite()
        ' Clearing DRMACT makes the next click or Enter start a new spin again.
        DRMACT = False
        DRMSTP = False
        REACH_STP = False
        DRMSTP2 = False
        DRMSTP3 = False
        WaitCnt = 0
        BOTHYO("スタート")
        KOtemp = BkGamSet(0)
    End Sub
    ''' <summary>
    ''' Pattern 11. Drum 3 brakes to SD3 after the reach time, keeps creeping 1 px per tick past it,
    ''' then backs up 1 px per tick onto it.
    ''' </summary>
    Private Sub DRM_RCHSTP2()
        Dim SDF1 As Long
        Dim lngJunk14, lngJunk16, K1 As Long
        ' Unlike DRM_RCHSTP1, the wait at level 19 ignores stop requests and always lasts リーチ時間
        ' seconds.
        DrmActLevel = 19
        Do
            If FcEnd Then Exit Sub
            lngJunk16 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop3, SD3, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop3, SD3, 1), Long)
            End If
            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= CType(リーチ時間, Object) Then DrmActLevel = 20
                Case 20
                    If 2 * HeSig < SDF1 And SDF1 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 21
                    If SDF1 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        If SDF1 < 1 * HeSig Then
                            NTopAdd3 = TopSpeed3 / 8
                            DrmActLevel = 23
                        End If
                    End If
                Case 22
                    If SDF1 < 1 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SDF1 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If SDF1 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If SDF1 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If SDF1 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If
                Case 24
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If SDF1 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If
                Case 26
                    ' On arrival the step stays at 1 px, so after a 200 ms pause the drum keeps
                    ' moving past the symbol.
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        lngJunk16 = TMwaitMM(200)
                    End If
                ' Counts ticks of overshoot. With DRM_H = 200 the drum runs about 67 px past
                ' before the step becomes -1 and it returns.
                Case 27
                    K1 = K1 + 1
                    If K1 >= DRM_H / 3 Then
                        NTopAdd3 = -1
                        DrmActLevel = 28
                    End If
                ' A negative step moves the drum against DrmForw, so it comes back onto Vdat(SD3)
                ' from the far side.
                Case 28
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 29
                    End If
            End Select
            ' Shows the current stage and drum 3 position on the CmdLV label.
            CmdLV.Text = CType(DrmActLevel, String) + Str(NTop3)
            ' The wrap tests also check the sign of the step, so a reversing drum wraps on the
            ' side it is actually moving toward.
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK And NTopAdd3 >= 0 Then NTop3 = NTop3 + HeGK
                If NTop3 > 0 And NTopAdd3 < 0 Then NTop3 = NTop3 - HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 And NTopAdd3 >= 0 Then NTop3 = NTop3 - HeGK
                If NTop3 < -HeGK And NTopAdd3 < 0 Then NTop3 = NTop3 + HeGK
            End If
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()
            If DrmActLevel = 29 Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Drum 3 first brakes onto SD2, wrapped to 1 if it exceeds Drm_suu, pauses 200 ms, then
    ''' continues at 3, 2 and 1 px onto SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP2A()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim lngJunk13 As Long
        Dim SD3PRE As Integer
        DrmActLevel = 19
        LpCntPNB = SD2
        If LpCntPNB > Drm_suu Then LpCntPNB = 1
        Do
            If FcEnd Then Exit Sub
            lngJunk13 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= CType(リーチ時間, Object) Then DrmActLevel = 20
                Case 20
                    If 2 * HeSig < SDF1 And SDF1 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 21
                    If SDF1 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        If SDF1 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If
                Case 22
                    If SDF1 < 1 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SDF1 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If
                Case 23
                    If SDF1 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If
                Case 24
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If SDF1 < 40 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If
                Case 26
                    ' Switches the target to SD3 at once; the next tick measures the distance to
                    ' it.
                    If NTop3 = Vdat(LpCntPNB) Then
                        DrmActLevel = 27
                        lngJunk13 = TMwaitMM(200)
                        LpCntPNB = SD3
                        NTopAdd3 = 3
                    End If
                Case 27
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 28
                    End If
                Case 28
                    If SDF1 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 29
                    End If
                Case 29
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 30
                    End If
            End Select
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()
            If DrmActLevel = 30 Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Pattern 15. All three drums scroll as one, stopping alternately on the real symbol and on a
    ''' random symbol other than the last. Once リーチ時間 + 3 seconds have passed at the start of a lap,
    ''' that lap ends on the real symbol and SD1..3 get the real result back.
    ''' </summary>
    Private Sub DRM_RCHSTP7()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim lngJunk21, lngJunk23 As Long
        Dim FWstop As Boolean

        Dim FLGset As Boolean, TOPset As Integer
        Dim FLG As Boolean
        Randomize()
        ' Picks a decoy symbol other than Drm_suu. Pattern 15 is kept only when SD1 differs from
        ' Drm_suu, so Drm_suu is at least 2 and the loop ends.
        Do
            TOPset = Int(Rnd() * Drm_suu) + 1
            If TOPset <> Drm_suu Then Exit Do
            Application.DoEvents()
        Loop
        ' Random choice of whether the first lap stops on the real symbol or on the decoy; the two
        ' then alternate.
        If Rnd() < 0.5 Then FLGset = True Else FLGset = False
        FWstop = False
        Do
            DrmActLevel = 20
            If FLGset Then
                LpCntPNB = PreSD3
                FLGset = False
            Else
                LpCntPNB = TOPset
                FLGset = True
            End If
            Dim CcCnt1 As Long
            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            ' The time is checked only at the start of a lap, so the lap that started before the
            ' deadline still finishes on its own target.
            If 経過2 >= CType(リーチ時間 + 3, Object) Then
                FWstop = True
                LpCntPNB = PreSD3
            End If
            Do
                If FcEnd Then Exit Sub
                lngJunk21 = CType(TMwaitMM(回転間隔3), Long)
                If DrmForw = 0 Then
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
                Else
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
                End If

                Select Case DrmActLevel
                    Case 20
                        ' Each lap accelerates to twice drum 3's top speed, waits until near the
                        ' target, then brakes in steps down to 1 px and stops for 200 ms.
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(LpCntPNB)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(LpCntPNB) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                            DrmActLevel = 23
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 23
                        If SDF1 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 24
                        If SDF1 < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 25
                        If SDF1 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If SDF1 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If SDF1 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(LpCntPNB) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            lngJunk21 = TMwaitMM(200)
                        End If
                End Select
                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK
                End If
                ' All three drums are stopped on the same symbol at this point (DRM_RCHSTP4PRE
                ' used SD3), so copying drum 3's position to the others causes no jump.
                DRMG(0).Top = CType(NTop3, Integer)
                DRMG(1).Top = CType(NTop3, Integer)
                DRMG(2).Top = CType(NTop3, Integer)
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            Application.DoEvents()

            ' After the final lap, NTop1 and NTop2 are synced and the saved real result is
            ' restored for DRM_Stop.
            If DrmActLevel = 29 And FWstop Then
                NTop1 = NTop3
                NTop2 = NTop3
                SD1 = PreSD1
                SD2 = PreSD2
                SD3 = PreSD3
                Exit Do
            End If

        Loop
    End Sub
    ''' <summary>
    ''' Pattern 16. After a one-second frame pause, drums 1 and 2 roll together one symbol forward
    ''' from the neighbour they stopped on onto SD3, so all three match. With HeSig 200 this takes
    ''' about 67 ticks at 3 px.
    ''' </summary>
    Private Sub DRM_RCHSTP8()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim lngJunk21, lngJunk23 As Long

        Dim FLGset, TOPset As Boolean
        Dim FLG As Boolean
        Randomize()
        ' Stops the frame blink, waits a second, then restarts pattern 1 blinking for the creep.
        Waku_STP()
        lngJunk21 = TMwaitMM(1000)
        Waku_GO(1)
        DrmActLevel = 20
        ' The target is drum 3's symbol, which DRM_RCHSTP4PRE has already stopped on SD3.
        LpCntPNB = SD3
        NTopAdd1 = 3
        Do
            If FcEnd Then Exit Sub
            lngJunk21 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop1, LpCntPNB, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop1, LpCntPNB, 1), Long)
            End If

            Select Case DrmActLevel
                ' Speed stays at 3 px until under 50 px, then 2 px, and 1 px under 20 px, so the
                ' exact equality test at level 23 is reached.
                Case 20
                    If SDF1 < 100 Then
                        NTopAdd1 = 3
                        DrmActLevel = 21
                    End If
                Case 21
                    If SDF1 < 50 Then
                        NTopAdd1 = 2
                        DrmActLevel = 22
                    End If
                Case 22
                    If SDF1 < 20 Then
                        NTopAdd1 = 1
                        DrmActLevel = 23
                    End If
                Case 23
                    If NTop1 = Vdat(LpCntPNB) Then
                        DrmActLevel = 24
                        NTopAdd1 = 0
                        lngJunk21 = TMwaitMM(200)
                    End If
            End Select
            If DrmForw = 0 Then
                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then NTop1 = NTop1 + HeGK
            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then NTop1 = NTop1 - HeGK
            End If
            DRMG(0).Top = CType(NTop1, Integer)
            DRMG(1).Top = CType(NTop1, Integer)
            Application.DoEvents()
            ' Drum 2 has moved with drum 1, so its position is copied, and the saved real result
            ' is put back into SD1..3.
            If DrmActLevel = 24 Then
                NTop2 = NTop1
                SD1 = PreSD1
                SD2 = PreSD2
                SD3 = PreSD3
                Exit Do
            End If
        Loop
    End Sub
    ''' <summary>
    ''' Pattern 21, a miss. Drum 3 brakes onto SD2, which looks like a match, pauses 200 ms, then
    ''' speeds up from a crawl and moves on to the neighbour that DRM_Start already put in SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP3()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim preSD2 As Integer
        Dim lngJunk13 As Long
        DrmActLevel = 19
        LpCntPNB = SD2
        Do
            If FcEnd Then Exit Sub
            lngJunk13 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= CType(リーチ時間, Object) Then DrmActLevel = 20
                Case 20
                    If 2 * HeSig < SDF1 And SDF1 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 21
                    If SDF1 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                    End If
                Case 22
                    If SDF1 < 1 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SDF1 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If SDF1 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If SDF1 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If
                Case 24
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25
                    If SDF1 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If
                Case 26
                    ' On arrival the target switches to the next symbol in the spin direction,
                    ' wrapping between 1 and Drm_suu.
                    If NTop3 = Vdat(LpCntPNB) Then
                        DrmActLevel = 27
                        lngJunk13 = TMwaitMM(200)
                        If DrmForw = 0 Then
                            LpCntPNB = SD2 + 1
                            If LpCntPNB > Drm_suu Then LpCntPNB = 1
                        Else
                            LpCntPNB = SD2 - 1
                            If LpCntPNB = 0 Then LpCntPNB = Drm_suu
                        End If
                    End If
                Case 27
                    ' The speed grows by 1 px per tick while more than half a symbol remains. With
                    ' HeSig 200, about 13 ticks bring it from 1 to 14 px, and then it drops to 2
                    ' px under 80 and 1 px under 20.
                    If SDF1 > HeSig / 2 Then
                        NTopAdd3 = NTopAdd3 + 1
                    Else
                        DrmActLevel = 28
                    End If
                Case 28
                    If SDF1 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 29
                    End If
                Case 29
                    If SDF1 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 30
                    End If
                Case 30
                    ' The routine ends when drum 3 shows the neighbour symbol, which equals SD3.
                    If NTop3 = Vdat(LpCntPNB) Then
                        DrmActLevel = 31
                    End If
            End Select
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()
            If DrmActLevel = 31 Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Brings drum 3 to a stop next to SD2, one symbol either way at random and wrapped between 1
    ''' and Drm_suu, before the long reach routines start. For patterns 15 and 16 it stops on SD3
    ''' instead.
    ''' </summary>
    Private Sub DRM_RCHSTP4PRE()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim preSD2 As Integer
        Dim lngJunk21 As Long
        'DRM_RCHSTP4の取り込みDM update
        DrmActLevel = 50
        Randomize()
        If Rnd() < 0.5 Then
            LpCntPNB = SD2 + 1
        Else
            LpCntPNB = SD2 - 1
        End If
        If LpCntPNB = 0 Then LpCntPNB = Drm_suu
        If LpCntPNB > Drm_suu Then LpCntPNB = 1
        ' For 15 and 16, SD3 has been aligned with drums 1 and 2, so this stop completes the
        ' match.
        If StopPT = 15 Then LpCntPNB = SD3
        If StopPT = 16 Then LpCntPNB = SD3
        Do
            If FcEnd Then Exit Sub
            lngJunk21 = CType(TMwaitMM(回転間隔3), Long)
            If DrmForw = 0 Then
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
            Else
                SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
            End If

            ' Levels 50-56: half speed at 1-2 symbols, a quarter under 1, then 3, 2 and 1 px under
            ' 80, 30 and 10 px.
            Select Case DrmActLevel
                Case 50
                    If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                        DrmActLevel = 51
                        NTopAdd3 = TopSpeed3 / 2
                    End If
                Case 51
                    If SDF1 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 52
                        If SDF1 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 53
                        End If
                    End If
                Case 52
                    If SDF1 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 53
                    End If
                Case 53
                    If SDF1 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 54
                    End If
                Case 54
                    If SDF1 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 55
                    End If
                Case 55
                    If NTop3 = Vdat(LpCntPNB) Then
                        DrmActLevel = 56
                        NTopAdd3 = 0
                    End If
            End Select
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If
            DRMG(2).Top = CType(NTop3, Integer)
            Application.DoEvents()

            If DrmActLevel = 56 Then Exit Do
        Loop
        ' Pattern 15 pauses 200 ms before the drums start moving together.
        If StopPT = 15 Then
            lngJunk21 = TMwaitMM(200)
        End If
    End Sub
    ''' <summary>
    ''' Patterns 12 and 22. Drum 3 keeps spinning lap after lap at up to twice top speed, stopping
    ''' first on SD2 and then on a random neighbour SD2PRE each lap, until リーチ時間 + 3 seconds have
    ''' passed at the start of a lap; that lap ends on SD3, a match for a hit and a miss otherwise.
    ''' </summary>
    Private Sub DRM_RCHSTP4()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim SD2PRE As Integer
        Dim lngJunk20, lngJunk22 As Long
        Randomize()
        ' SD2PRE is one symbol either side of SD2, wrapped between 1 and Drm_suu.
        If Rnd() < 0.5 Then
            SD2PRE = SD2 + 1
        Else
            SD2PRE = SD2 - 1
        End If
        If SD2PRE = 0 Then SD2PRE = Drm_suu
        If SD2PRE > Drm_suu Then SD2PRE = 1
        Dim FWstop, FLGset, TOPset As Boolean
        Dim FLG As Boolean
        FLGset = True
        FWstop = False
        Do
            DrmActLevel = 20
            ' FLGset is cleared after the first lap and never set again here, so every later lap
            ' targets SD2PRE.
            If FLGset Then
                LpCntPNB = SD2
                FLGset = False
            Else
                LpCntPNB = SD2PRE
            End If
            Dim CcCnt1 As Long
            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If 経過2 >= CType(リーチ時間 + 3, Object) Then
                FWstop = True
                LpCntPNB = SD3
            End If

            Do
                If FcEnd Then Exit Sub
                lngJunk20 = CType(TMwaitMM(回転間隔3), Long)
                If DrmForw = 0 Then
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
                Else
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
                End If

                Select Case DrmActLevel
                    Case 20
                        ' Each lap first accelerates back to twice top speed, then waits until
                        ' within two steps of the target.
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(LpCntPNB)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(LpCntPNB) Then
                            DrmActLevel = 22
                        End If
                    ' Level 22 only waits for the 1-2 symbol window; braking starts at level 23.
                    Case 22
                        If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If SDF1 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 24
                        If SDF1 < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If SDF1 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If SDF1 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If SDF1 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If SDF1 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(LpCntPNB) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            lngJunk20 = TMwaitMM(200)
                        End If
                End Select
                If DrmForw = 0 Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                Else
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK
                End If
                DRMG(2).Top = CType(NTop3, Integer)
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            ' The final lap on SD3 ends the routine.
            If DrmActLevel = 29 And FWstop Then Exit Sub
            Application.DoEvents()
        Loop
    End Sub
    ''' <summary>
    ''' Patterns 13 and 23. The laps run like DRM_RCHSTP4's but against DrmForw, with the DrmSabun
    ''' direction and the position update both reversed, and the target alternates between SD2 and
    ''' SD2PRE on every lap.
    ''' </summary>
    Private Sub DRM_RCHSTP5()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim SD2PRE As Integer
        Dim lngJunk20, lngJunk22 As Long
        Randomize()
        If Rnd() < 0.5 Then
            SD2PRE = SD2 + 1
        Else
            SD2PRE = SD2 - 1
        End If
        If SD2PRE = 0 Then SD2PRE = Drm_suu
        If SD2PRE > Drm_suu Then SD2PRE = 1
        Dim FWstop, FLGset, TOPset As Boolean
        Dim FLG As Boolean
        Dim tmpSD3 As Integer
        FLGset = True
        FWstop = False
        Do
            DrmActLevel = 20
            If FLGset Then
                LpCntPNB = SD2
                FLGset = False
            Else
                LpCntPNB = SD2PRE
                FLGset = True
            End If

            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If 経過2 >= CType(リーチ時間 + 3, Object) Then
                FWstop = True
                LpCntPNB = SD3
            End If
            Do
                If FcEnd Then Exit Sub
                lngJunk20 = CType(TMwaitMM(回転間隔3), Long)
                ' DrmSabun's direction must match the reversed position update below, or the
                ' distances would be measured the long way round.
                If DrmForw = 0 Then
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 1), Long)
                Else
                    SDF1 = CType(DrmSabun(NTop3, LpCntPNB, 0), Long)
                End If

                Select Case DrmActLevel
                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(LpCntPNB)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(LpCntPNB) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If SDF1 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                        End If
                    Case 24
                        If SDF1 < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If SDF1 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If SDF1 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If SDF1 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If SDF1 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(LpCntPNB) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            lngJunk20 = TMwaitMM(200)
                        End If
                End Select
                If DrmForw = 0 Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK
                Else
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                End If
                DRMG(2).Top = CType(NTop3, Integer)
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            Application.DoEvents()
            If DrmActLevel = 29 And FWstop Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Patterns 14 and 24. Like DRM_RCHSTP5, but the direction flips after every lap. The first lap
    ''' runs against DrmForw, the next with it, and so on, while the target alternates between SD2
    ''' and SD2PRE.
    ''' </summary>
    Private Sub DRM_RCHSTP6()
        Dim LpCntPNB As Integer
        Dim SDF1 As Long
        Dim SD2PRE As Integer
        Dim lngJunk20, lngJunk22 As Long
        Dim lngJunk00 As Long
        Randomize()
        If Rnd() < 0.5 Then
            SD2PRE = SD2 + 1
        Else
            SD2PRE = SD2 - 1
        End If
        If SD2PRE = 0 Then SD2PRE = Drm_suu
        If SD2PRE > Drm_suu Then SD2PRE = 1
        Dim FWstop, FLGset, TOPset As Boolean
        Dim FLG As Boolean
        Dim tmpSD3 As Integer
        FLGset = True
        FWstop = False
        Dim bFLG As Boolean
        ' bFLG False means the position increases and DrmSabun is told direction 1; True means the
        ' opposite.
        If DrmForw = 0 Then bFLG = False Else bFLG = True
        Do
            DrmActLevel = 20
            If FLGset Then
                LpCntPNB = SD2
                FLGset = False
            Else
                LpCntPNB = SD2PRE
                FLGset = True
            End If

            停止2 = timeGetTime()
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            If 経過2 >= CType(リーチ時間 + 3, Object) Then
                FWstop = True
                LpCntPNB = SD3
            End If
            Do
                If FcEnd Then Exit Sub
                lngJunk20 = CType(TMwaitMM(回転間隔3), Long)
                If bFLG = False Then SDF1 = DrmSabun(NTop3, LpCntPNB, 1)
                If bFLG Then SDF1 = DrmSabun(NTop3, LpCntPNB, 0)
                Select Case DrmActLevel
                    Case 20
                        If NTopAdd3 < 2 * TopSpeed3 Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21
                        If Math.Abs(NTop3 - Vdat(LpCntPNB)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(LpCntPNB) Then
                            DrmActLevel = 22
                        End If
                    Case 22
                        If HeSig < SDF1 And SDF1 < 2 * HeSig Then
                            DrmActLevel = 23
                        End If
                    Case 23
                        If SDF1 < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = TopSpeed3 / 2
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 24
                        If SDF1 < HeSig / 2 Then
                            NTopAdd3 = TopSpeed3 / 4
                            DrmActLevel = 25
                            If SDF1 < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If SDF1 < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25
                        If SDF1 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If SDF1 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If SDF1 < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(LpCntPNB) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0
                            lngJunk20 = TMwaitMM(200)
                        End If
                End Select
                If bFLG = False Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK
                End If
                If bFLG Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                End If
                DRMG(2).Top = CType(NTop3, Integer)
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            Application.DoEvents()
            ' Direction reverses for the next lap.
            If bFLG = False Then bFLG = True Else bFLG = False
            If DrmActLevel = 29 And FWstop Then Exit Sub
        Loop
    End Sub
    ''' <summary>
    ''' Draws this spin's result. Random symbols are chosen, sometimes with drums 1 and 2 forced
    ''' equal; the stock tables then decide whether it is a hit and which symbol. StopPT is set, and
    ''' a special reach pattern may replace it.
    ''' </summary>
    Private Sub Data_cr()
        Dim KA1 As Single     'インデックスカウンター
        Dim KA2 As Single     'インデックスカウンター
        Dim KC3 As Integer     'リーチドラム決定
        Dim ATA As Boolean     '停止座標インデックス
        Dim CTM As Boolean
        Dim rra1, rra2, rraM As Integer
        Randomize()
        ' Starting guess: three independent symbols from 1 to Drm_suu.
        SD1 = CType(Int(Drm_suu * Rnd()) + 1, Integer)
        SD2 = CType(Int(Drm_suu * Rnd()) + 1, Integer)
        SD3 = CType(Int(Drm_suu * Rnd()) + 1, Integer)
        Randomize()
        ' rra1 is one symbol's share in percent: for Drm_suu = 8 it is 12. When that is below
        ' リーチ確率, drum 2 copies drum 1 with probability リーチ確率 percent, so a miss can still look
        ' like a reach.
        rra1 = CType(Int(100 * (1 / Drm_suu)), Integer)
        rra2 = CType(Int(100 * Rnd()), Integer)
        If rra1 < リーチ確率 Then
            If rra2 < リーチ確率 Then
                SD2 = SD1
            End If
        End If
        If SD2 = SD1 Then StopPT = 2
        ' Re-rolls drum 3 until it differs from drum 2, so the guess itself is never a full match;
        ' only 確率調整 produces hits.
        Do
            If SD2 = SD3 Then
                SD3 = CType(Int(Drm_suu * Rnd()) + 1, Integer)
            Else
                Exit Do
            End If
        Loop
        OutMatch = True
        Call RndRelRead_MAIN()
        Call 本数確認()
        If HonEnd Then Exit Sub
        ' 確率調整 may overwrite SD1..3 with a hit, and 確率変更計算 then recomputes the probabilities for
        ' the next spin.
        Call 確率調整()
        Call 確率変更計算()
        Dim Bpx As Boolean
        ' StopPT is settled on the final result: 1 for a hit and 2 otherwise.
        If SD1 = SD2 And SD2 = SD3 Then
            Bpx = True
            StopPT = 1
        Else
            Bpx = False
            StopPT = 2
        End If
        ' Special reaches are considered only when symbol 1 is below ReachCut. For a miss whose
        ' first two drums differ, the 21-24 value is never used, because DrmMovAct never sets
        ' REACH_STP then.
        If SD1 < ReachCut Then
            Dim rad As Integer
            Dim Tt, i4 As Integer
            Randomize()
            i4 = CType(Int(100 * Rnd()), Integer)
            ' 特殊リーチ is the percent chance of a special reach, and Tt (0-99) is compared with
            ' running sums of SpKakuRL. For a hit with SpKakuRL(0..2) = 10, 20, 20, Tt = 35 passes
            ' 10 and 30 and lands in pattern 13; beyond the first five sums it is 16.
            If i4 < 特殊リーチ Then
                Tt = CType(Int(100 * Rnd()), Integer)
                If Bpx Then
                    If Tt <= SpKakuRL(0) Then
                        StopPT = 11
                    Else
                        If Tt <= SpKakuRL(0) + SpKakuRL(1) Then
                            StopPT = 12
                        Else
                            If Tt <= SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) Then
                                StopPT = 13
                            Else
                                If Tt <= SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3) Then
                                    StopPT = 14
                                Else
                                    If Tt <= SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3) + SpKakuRL(4) Then
                                        StopPT = 15
                                    Else
                                        StopPT = 16
                                    End If
                                End If
                            End If
                        End If
                    End If

                Else
                    ' Misses use SpKakuRL(6) to (8) the same way, giving 21 to 23, or 24 beyond
                    ' them.
                    If Tt <= SpKakuRL(6) Then
                        StopPT = 21
                    Else
                        If Tt <= SpKakuRL(6) + SpKakuRL(7) Then
                            StopPT = 22
                        Else
                            If Tt <= SpKakuRL(6) + SpKakuRL(7) + SpKakuRL(8) Then
                                StopPT = 23
                            Else
                                StopPT = 24
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads the stock file and returns False when any of the first Drm_suu symbols has a KAK_P1
    ''' probability of 0, True when none has.
    ''' </summary>
    Private Function Zan_Atari(ByVal DM As String) As Boolean
        Dim wza As Integer
        Zan_Atari = True
        Call RndRelRead_MAIN()
        For wza = 0 To Drm_suu - 1
            If KAK_P1(wza) = 0 Then
                Zan_Atari = False
                Exit For
            End If
        Next wza
    End Function
    ''' <summary>
    ''' Sets TyuNum from the counts loaded in Data_cr; for 5 misses and 3 hits so far it is 9.
    ''' </summary>
    Private Sub 本数確認()
        Dim ii As Integer
        Dim ATACNT As Long
        ATACNT = 0
        For ii = 0 To Drm_suu - 1
            ATACNT = ATACNT + ATASUU(ii)
        Next ii
        TyuNum = KAK_OUT2 + ATACNT + 1
    End Sub
    ''' <summary>
    ''' Returns True, after closing the form, once misses plus hits have reached ZENSUU. For ZENSUU
    ''' = 100 with 60 misses and 40 hits, it ends. End-of-stock shows SltHyo with WIN_NO 99 when
    ''' 終了表示 is set, and a beep and message otherwise.
    ''' </summary>
    Private Function CHECK_END(ByVal DM As String) As Boolean
        Dim ii As Integer
        Dim ATACNT As Long
        Dim yyyy As Boolean
        ATACNT = 0
        For ii = 0 To Drm_suu - 1
            ATACNT = ATACNT + ATASUU(ii)
        Next ii
        '残り本数ゼロ
        CHECK_END = False
        If KAK_OUT2 + ATACNT >= ZENSUU Then
            WIN_NO = 99
            If 終了表示 Then
                SltHyo.ShowDialog()
                HonEnd = True
                Me.Close()
            Else
                Beep()
                DispTmr.Enabled = False
                If RmtFlg Then yyyy = RmtDataUpd(UserID, 3)
                Dim qw As Long
                If CltureFlg Then
                    qw = MsgBox("The remaining lots are now gone!" + vbCrLf + "Terminates the process.", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "End")
                Else
                    qw = MsgBox("残り本数がなくなりました！ " + vbCrLf + "処理を終了します。", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "終了")
                End If
                Me.Close()
            End If
            CHECK_END = True
        End If
    End Function
    ''' <summary>
    ''' Draws a hit or a miss from the stock probabilities. A hit sets all three SD to that symbol,
    ''' counts it in ATASUU, and zeroes the symbol's probabilities once its stock HONSUU is used up.
    ''' A miss is counted in KAK_OUT2.
    ''' </summary>
    Private Sub 確率調整()
        Dim jk As Integer
        Dim stTm2 As Long
        Dim DMHON As Integer
        Dim rn As Single
        Dim KakSum As Single
        Dim roop As Integer
        Dim SD1X As Integer
        Dim yuyu As Boolean
        Dim qw As Long
        '当選処理
        Dim Hot As Boolean
        stTm2 = Hour(Now) * 3600 + Minute(Now) * 60 + Second(Now)
        roop = 0
        ' With KaKuse1 set, the adjusted table KAK_P2 is used instead of KAK_P1.
        If KaKuse1 Then roop = 1
        Hot = False
        Randomize()
        rn = Rnd()
        ' In remote mode a multiplier divides the random number, which raises every hit chance.
        ' For a total hit probability of 0.1, StartB = 5 makes a hit happen whenever Rnd() < 0.5.
        If RmtFlg And StartB >= 2 Then rn = rn / StartB
        ' Walks running sums of the probabilities, and the first symbol whose sum exceeds rn wins.
        ' With 0.05, 0.10, 0.15 and rn = 0.12, the sums are 0.05 then 0.15, so symbol 2 wins.
        For jk = 0 To Drm_suu - 1
            Select Case roop
                Case 0
                    KakSum = KakSum + KAK_P1(jk)
                    If rn < KakSum Then
                        SD1 = jk + 1
                        SD2 = jk + 1
                        SD3 = jk + 1
                        SX1 = SD1
                        SX2 = SD2
                        SX3 = SD3
                        ATASUU(jk) = ATASUU(jk) + 1
                        If HONSUU(jk) <= ATASUU(jk) Then
                            KAK_P1(jk) = 0
                            KAK_P2(jk) = 0
                        End If
                        Hot = True
                        Exit For
                    End If
                Case 1
                    KakSum = KakSum + KAK_P2(jk)
                    If rn < KakSum Then
                        SD1 = jk + 1
                        SD2 = jk + 1
                        SD3 = jk + 1
                        ATASUU(jk) = ATASUU(jk) + 1
                        If HONSUU(jk) <= ATASUU(jk) Then
                            KAK_P1(jk) = 0
                            KAK_P2(jk) = 0
                        End If
                        Hot = True
                        Exit For
                    End If
            End Select
        Next jk

        ' No symbol was hit. If the misses have already reached KAK_OUT1, the highest-numbered
        ' symbol that still has stock is given out as a hit instead.
        If Hot = False Then '大ハズレ
            If KAK_OUT2 >= KAK_OUT1 Then
                For jk = Drm_suu - 1 To 0 Step -1
                    If HONSUU(jk) > ATASUU(jk) Then
                        ATASUU(jk) = ATASUU(jk) + 1
                        If HONSUU(jk) <= ATASUU(jk) Then
                            KAK_P1(jk) = 0
                            KAK_P2(jk) = 0
                        End If
                        SD1 = jk + 1
                        SD2 = jk + 1
                        SD3 = jk + 1
                        Hot = True
                        Exit For
                    End If
                Next jk
                ' No stock left anywhere: remote mode reports 3, a message is shown, the form
                ' closes, and FcEnd stops the rest of the spin.
                If Hot = False Then
                    DispTmr.Enabled = False
                    If RmtFlg Then yuyu = RmtDataUpd(UserID, 3)
                    If CltureFlg Then
                        qw = MsgBox("The remaining lots are now gone!" + vbCrLf + "Terminates the process.", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "End")
                    Else
                        qw = MsgBox("残り本数がなくなりました！ " + vbCrLf + "処理を終了します。", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "終了")
                    End If
                    Me.Close()
                    FcEnd = True
                    Exit Sub
                End If
            Else
                ' Ordinary miss: counted, with SDnum 99.
                KAK_OUT2 = KAK_OUT2 + 1
                SDnum = 99
            End If
        End If
        If Hot Then SDnum = SD1
    End Sub
    ''' <summary>
    ''' Recomputes each symbol's hit probability as its remaining stock over the remaining draws,
    ''' the miss probability as the rest, and the KAK_P2 table and its differences.
    ''' </summary>
    Private Sub 確率変更計算()
        Dim jk As Integer
        Dim ATAB As Integer
        Dim ATASUUG As Integer
        Dim ATACNT As Long
        Dim DMHON As Integer
        Dim GK As Integer
        Dim wk As Single
        Dim rn As Single
        Dim SD1X, SD2X, SD3X As Integer
        Dim KATATA As Single
        Dim KA1, KA2, KA3, KA4, KA5, KA6 As Single
        Dim KJS As Single
        ATACNT = 0
        For jk = 0 To Drm_suu - 1
            ATACNT = ATACNT + ATASUU(jk)
        Next jk
        残本数 = ZENSUU - (ATACNT + KAK_OUT2)
        ' 残本数 is ZENSUU minus all hits and misses drawn so far; the probabilities are recomputed
        ' only while at least one draw remains.
        For jk = 0 To Drm_suu - 1
            If 残本数 >= 1 Then
                ' For example, HONSUU 10, ATASUU 4 and 70 draws left give 6/70, about 0.086.
                KAK_P1(jk) = (HONSUU(jk) - ATASUU(jk)) / 残本数
                If KaKuse1 = False Then
                    KAK_P2(jk) = KAK_P1(jk)
                End If
            End If
            ' A symbol that has run out gets no adjusted probability either.
            If KAK_P1(jk) = 0 Then
                KATATA = KAK_P1(jk)
                If SDnum - 1 = jk Then '当確定されたならその枚数は計算から除外する
                    For ATAB = 0 To Drm_suu - 1
                        If ATAB <> jk Then KAK_P2(ATAB) = KAK_P2(ATAB) + KAK_P2(ATAB) * KATATA
                    Next ATAB
                End If
                KAK_P2(jk) = 0
            End If
        Next jk
        KA1 = 0
        KA2 = 0
        KA3 = 0
        KA4 = 0
        KA5 = 0
        KA6 = 0
        For jk = 0 To Drm_suu - 1
            KA1 = KA1 + KAK_P1(jk)
            KA2 = KA2 + KAK_P2(jk)
        Next jk
        ' The miss probability is whatever the hit probabilities leave. KA3 to KA6 stay 0 here, so
        ' KakDft2 to KakDft5 come out as 1.
        KAK_OUT3 = 1 - KA1
        KakDft1 = 1 - KA2
        KakDft2 = 1 - KA3
        KakDft3 = 1 - KA4
        KakDft4 = 1 - KA5
        KakDft5 = 1 - KA6
        ' When every remaining draw is a hit, KAK_P2 falls back to KAK_P1 and KaKuse1 is switched
        ' off.
        If KAK_OUT3 = 0 Then
            KakDft1 = 0
            KaKuse1 = False
            For jk = 0 To Drm_suu - 1
                KAK_P2(jk) = KAK_P1(jk)
            Next jk
        End If
    End Sub
    ''' <summary>
    ''' Saves the stock state to kakurnd1.dat: eight symbol entries of HONSUU, ATASUU and KAK_P1
    ''' whatever Drm_suu is, then the totals. RndRelRead_MAIN reads exactly this order back. Any
    ''' error shows a message and End terminates the application.
    ''' </summary>
    Private Sub RndRelWrite_MAIN()
        'ランダム要素の書込み
        Dim jk As Integer
        Dim stTm13 As Double
        Dim freeNo As Integer
        ' FreeFile gives an unused file number; closing it first has no effect on a number that is
        ' not open.
        freeNo = FreeFile()
        On Error GoTo kak1_w
        stTm13 = timeGetTime()
        Dim datFlNum As String
        datFlNum = SllotDataFolder + "\kakurnd1.dat"
        FileClose(freeNo)
        FileOpen(freeNo, datFlNum, OpenMode.Output)
        For jk = 0 To 7
            WriteLine(freeNo, HONSUU(jk))
            WriteLine(freeNo, ATASUU(jk))
            WriteLine(freeNo, KAK_P1(jk))
        Next jk
        WriteLine(freeNo, ZENSUU)
        WriteLine(freeNo, KAK_OUT1)
        WriteLine(freeNo, KAK_OUT2)
        WriteLine(freeNo, KAK_OUT3)
        WriteLine(freeNo, 残本数)
        FileClose(freeNo)
        Exit Sub
kak1_w:

        Dim qw As Long
        FileClose(freeNo)
        If CltureFlg Then
            qw = MsgBox("Data is incorrect.(KAKURND1)", vbSystemModal + vbCritical + vbOKOnly, "FileWrite")
        Else
            qw = MsgBox("データが不正です。(KAKURND1)", vbSystemModal + vbCritical + vbOKOnly, "FileWrite")
        End If
        End
    End Sub
    ''' <summary>
    ''' Loads the stock state written by RndRelWrite_MAIN, in the same order, then zeroes both
    ''' probabilities of any symbol whose hits have reached its stock. A missing or malformed file
    ''' shows a message and End terminates the application.
    ''' </summary>
    Private Sub RndRelRead_MAIN()
        'ランダム要素の読込み
        Dim jk As Integer
        Dim stTm13 As Double
        Dim freeNo As Integer
        Dim ii As Integer
        Dim datFlNum As String
        Dim qw As Long
        freeNo = FreeFile()
        On Error GoTo kak1_r
        stTm13 = timeGetTime()
        datFlNum = SllotDataFolder + "\kakurnd1.dat"
        ii = 0
        FileClose(freeNo)
        FileOpen(freeNo, datFlNum, OpenMode.Input)
        For jk = 0 To 7
            Input(freeNo, HONSUU(jk))
            Input(freeNo, ATASUU(jk))
            Input(freeNo, KAK_P1(jk))
        Next jk
        Input(freeNo, ZENSUU)
        Input(freeNo, KAK_OUT1)
        Input(freeNo, KAK_OUT2)
        Input(freeNo, KAK_OUT3)
        Input(freeNo, 残本数)
        FileClose(freeNo)
        ' Guards against a file that still gives probability to an exhausted symbol.
        For ii = 0 To Drm_suu - 1
            If HONSUU(ii) <= ATASUU(ii) Then
                KAK_P1(ii) = 0
                KAK_P2(ii) = 0
            End If
        Next ii
        FileClose(freeNo)
        Exit Sub
kak1_r:

        FileClose(freeNo)
        If CltureFlg Then
            qw = MsgBox("Data is incorrect.(KAKURND1)", vbSystemModal + vbCritical + vbOKOnly, "FileRead")
        Else
            qw = MsgBox("データが不正です。(KAKURND1)", vbSystemModal + vbCritical + vbOKOnly, "FileRead")
        End If
        End
    End Sub
    ''' <summary>
    ''' Writes one fixed-length log record at record number TyuNum, so each draw has its own slot
    ''' and writing the same draw again overwrites it. Errors show a message and the spin continues.
    ''' </summary>
    Private Sub LogFileWrite()
        Dim KA1 As Integer
        Dim Fno As Integer
        Dim RTSET1 As RTDATA
        Dim qw As Long
        Fno = FreeFile()
        RTSET1 = Nothing
        Try
            FileClose(Fno)
            ' Random-access mode with the record length taken from the RTDATA structure.
            FileOpen(Fno, LogFlname, OpenMode.Random, , , Len(RTSET1))
            RTSET1.DRX1 = CType(1, String)

            RTSET1.DR1 = CType("NOR", String)
            ' WIN_NO values above 16 (such as 99) are logged as 99; symbol numbers, 9 and 10 are
            ' logged as they are.
            If WIN_NO <= 16 Then
                RTSET1.DR2 = Trim(Str(WIN_NO))
            Else
                RTSET1.DR2 = CType(99, String)
            End If
            RTSET1.DR3 = Trim(Str(SD1))
            RTSET1.DR4 = Trim(Str(SD2))
            RTSET1.DR5 = Trim(Str(SD3))
            RTSET1.DR6 = Format(Now, "yy/MM/dd") + " " + Format(Now, "HH:mm:ss")
            If REACH_STP Then
                RTSET1.DR7 = CType("R", String)
                RTSET1.DR8 = CType(Trim(Str(StopPT)), String)
            Else
                RTSET1.DR7 = CType("", String)
                RTSET1.DR8 = CType("", String)
            End If
            ' TyuNum was set for this spin in Data_cr through 本数確認.
            FilePut(Fno, RTSET1, CType(TyuNum, Long))
            FileClose(Fno)
        Catch ex As System.Exception
            FileClose(Fno)
            If CltureFlg Then
                qw = MsgBox("An error occurred while saving log data!", MsgBoxStyle.Critical, "Error")
            Else
                qw = MsgBox("ログデータ保存時にエラーが発生しました！", MsgBoxStyle.Critical, "エラー")
            End If
            Err.Clear()
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Breaks at a Stop statement when any drum target differs from the copy 確率調整 made on a KAK_P1
    ''' hit.
    ''' </summary>
    Private Sub Drm_S_CK()
        If SD1 <> SX1 Then Stop
        If SD2 <> SX2 Then Stop
        If SD3 <> SX3 Then Stop
    End Sub
    ''' <summary>
    ''' Sets BotNow and the cursor for each stage. The key and mouse handlers compare BotNow with
    ''' the literal "ストップして", so that text must stay in step with them. The cursor icons come from
    ''' the data folder and are loaded once, on first use.
    ''' </summary>
    Private Sub BOTHYO(ByVal BotDM As String)
        BotNow = BotDM
        Select Case BotDM
            Case "ストップ"
                BotNow = "ストップして"
                If StopCur Is Nothing Then StopCur = New Cursor(SllotDataFolder + "\stop2.ico")
                Me.Cursor = StopCur
            Case "加速"
                BotNow = "まわるよ！"
                Me.Cursor = System.Windows.Forms.Cursors.No
            Case "スタート"
                ' The frame is repainted in the idle colour on every return to the start stage.
                Call WakuPaintStart()
                If GoCur Is Nothing Then GoCur = New Cursor(SllotDataFolder + "\go2.ico")
                Me.Cursor = GoCur
                BotNow = "スロットして"
            Case "減速"
                BotNow = "とまるよ！"
                Me.Cursor = System.Windows.Forms.Cursors.No
            Case "停止"
                ' The frame is repainted in the stop colour when the result is shown.
                Call WakuPaintStop()
                BotNow = "ていしちゅう"
                Me.Cursor = System.Windows.Forms.Cursors.No
        End Select
    End Sub
    ''' <summary>
    ''' Starts the frame blink for a pattern: 0 while spinning, 1 on a reach, 2 on a hit. The
    ''' interval is ten times WakuInt1, WakuInt2 or WakuInt3, so WakuInt2 = 5 gives 50 ms. Nothing
    ''' happens at transparency level 2 and above, or when WakuUse is off.
    ''' </summary>
    Private Sub Waku_GO(ByVal NM As Integer)
        If 2 <= GamTrsLv Then Exit Sub '※背景透過の設定Lvで使用可否を決定
        If WakuUse = False Then Exit Sub
        WakuFLG = NM
        Select Case NM
            Case 0
                WakuTmr.Interval = CType(WakuInt1 * 10, Integer)
            Case 1
                WakuTmr.Interval = CType(WakuInt2 * 10, Integer)
            Case 2
                WakuTmr.Interval = CType(WakuInt3 * 10, Integer)
        End Select
        WakuTmr.Enabled = True
    End Sub
    ''' <summary>
    ''' Stops the blink and leaves the frame in the stop colour, under the same conditions as
    ''' Waku_GO.
    ''' </summary>
    Private Sub Waku_STP()
        If 2 <= GamTrsLv Then Exit Sub '※背景透過の設定Lvで使用可否を決定
        If WakuUse = False Then Exit Sub
        WakuTmr.Enabled = False
        Call WakuPaintStop()
    End Sub

    ''' <summary>
    ''' Returns how many pixels a drum at Top N1 must still travel in direction FL1 until symbol P1
    ''' is centred, between 0 and one cycle. With HeSig 200 and HeGK 1600, a drum showing symbol 2
    ''' (N1 = -150) is 200 px from symbol 3 going up, and 1400 px going down.
    ''' </summary>
    Private Function DrmSabun(ByVal N1 As Long, ByVal P1 As Integer, ByVal FL1 As Integer) As Long
        Dim NS1 As Long
        ' Removing the quarter-symbol centring offset turns a Vdat position into an Hdat one; for
        ' N1 = -150, NS1 = -200 = Hdat(2).
        NS1 = N1 - HeSig / 4
        If NS1 < -HeGK Then NS1 = NS1 + HeGK
        ' Direction 0 decreases Top, so the distance is NS1 - Hdat(P1); a negative result means
        ' the target is behind and one cycle is added. At the target the result is exactly 0.
        If FL1 = 0 Then
            DrmSabun = -Hdat(P1) + NS1
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        Else
            ' Direction 1 increases Top, so the difference is taken the other way, with the same
            ' wrap.
            DrmSabun = -(NS1 - Hdat(P1))
            If DrmSabun < 0 Then DrmSabun = DrmSabun + HeGK
        End If
    End Function
    ''' <summary>
    ''' Draws the frame in 停止枠色 straight onto the form. Sltmain_Paint redraws it in ドラム枠色 at the
    ''' next repaint.
    ''' </summary>
    Private Sub WakuPaintStop()
        If 2 <= GamTrsLv Then Exit Sub '※背景透過の設定Lvで使用可否を決定
        Dim g As Graphics
        g = Me.CreateGraphics
        Dim trkpn1 As Pen = New Pen(System.Drawing.ColorTranslator.FromWin32(停止枠色))
        trkpn1.Width = WakuW
        g.DrawRectangle(trkpn1, wkx1, wky1, wkx2, wky2)
        trkpn1.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Same frame in ドラム枠色; both are skipped at transparency level 2 and above.
    ''' </summary>
    Private Sub WakuPaintStart()
        If 2 <= GamTrsLv Then Exit Sub '※背景透過の設定Lvで使用可否を決定
        Dim g As Graphics
        g = Me.CreateGraphics
        Dim trkpn1 As Pen = New Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))
        trkpn1.Width = WakuW
        g.DrawRectangle(trkpn1, wkx1, wky1, wkx2, wky2)
        trkpn1.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Paints the frame in the transparency colour to erase it when the drum window is hidden, at
    ''' every transparency level.
    ''' </summary>
    Private Sub WakuPaintTrs()
        Dim g As Graphics
        g = Me.CreateGraphics
        Dim trkpn1 As Pen = New Pen(System.Drawing.ColorTranslator.FromWin32(DrmTrsColor))
        trkpn1.Width = WakuW
        g.DrawRectangle(trkpn1, wkx1, wky1, wkx2, wky2)
        trkpn1.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Each tick steps to the next of the three colours of the current pattern and redraws the
    ''' frame with it.
    ''' </summary>
    Private Sub WakuTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WakuTmr.Tick
        Dim g As Graphics
        g = Me.CreateGraphics
        If WakuCnt < 2 Then
            WakuCnt = WakuCnt + 1
        Else
            WakuCnt = 0
        End If
        For i As Integer = 0 To 3
            ' WakuCol holds three colours per pattern: pattern 0 uses entries 0-2, pattern 1
            ' entries 3-5, and pattern 2 entries 6-8.
            Dim trkpn1 As Pen = New Pen(System.Drawing.ColorTranslator.FromWin32(WakuCol(3 * WakuFLG + WakuCnt)))
            trkpn1.Width = WakuW
            g.DrawRectangle(trkpn1, wkx1, wky1, wkx2, wky2)
            trkpn1.Dispose()
        Next i
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks on the form itself: a right click shows the hidden drum window, any other click while
    ''' it is hidden only reports state 1 in remote mode, and otherwise it acts like
    ''' AllControl_MouseDown without the sender filter.
    ''' </summary>
    Private Sub Sltmain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Dim iRet As Boolean
        If PicBack.Visible = False And e.Button = Windows.Forms.MouseButtons.Right Then
            PicBack.Visible = True
            WakuPaintStart()
            If RmtFlg Then iRet = Rmtlothyo(UserID, 0)
            Exit Sub
        End If

        ' Clicks on the form while the window is hidden report state 1 to remote mode.
        If PicBack.Visible = False Then
            If RmtFlg Then iRet = Rmtlothyo(UserID, 1)
            Exit Sub
        End If
        '＜画面上の多重チェック＞
        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = False Then
            Call DRM_Start()
        End If
        ' Reached after DRM_Start returns, when BotNow is back at the idle text, so these stop
        ' checks change nothing for the click that started the spin.
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP And DRMSTP2 And BotNow = "ストップして" Then DRMSTP3 = True
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP And BotNow = "ストップして" Then DRMSTP2 = True
        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT And BotNow = "ストップして" Then DRMSTP = True
        If DRMACT = False Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If 本数表示 And (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then Ata_hyo.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Redraws the frame in the idle colour on every repaint, except at transparency level 2 and
    ''' above.
    ''' </summary>
    Private Sub Sltmain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If 2 <= GamTrsLv Then Exit Sub '※背景透過の設定Lvで使用可否を決定
        Dim icl As Integer = ドラム枠色
        Dim trkpn1 As Pen = New Pen(System.Drawing.ColorTranslator.FromWin32(icl))
        trkpn1.Width = WakuW
        e.Graphics.DrawRectangle(trkpn1, wkx1, wky1, wkx2, wky2)
        trkpn1.Dispose()

    End Sub
    ''' <summary>
    ''' Resets the stock state: no hits or misses, each symbol's probability HONSUU/ZENSUU (5/100 =
    ''' 0.05, for example), the miss probability KAK_OUT1/ZENSUU, and every draw remaining. It then
    ''' saves the settings, clears KAK_P2 and its differences, saves the user data and empties the
    ''' log.
    ''' </summary>
    Private Sub RndDataInit()
        Dim jk As Integer
        For jk = 0 To 7
            ATASUU(jk) = 0
            ' With ZENSUU at 0 the probabilities are left as they were.
            If 0 < ZENSUU Then
                KAK_P1(jk) = HONSUU(jk) / ZENSUU
            End If
        Next jk
        KAK_OUT2 = 0
        If 0 < ZENSUU Then
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If
        残本数 = ZENSUU
        RndSetWrite()
        For jk = 0 To 7
            KAK_P2(jk) = 0
        Next jk
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        Call UsrRndWrite()
        Call LogClr()
    End Sub
    ''' <summary>
    ''' Empties the log by opening it for output, which truncates it, then deletes it. A failure
    ''' shows a message and nothing else.
    ''' </summary>
    Private Sub LogClr()
        Dim Fno As Integer
        Dim qw As Long
        On Error GoTo L10
        Fno = FreeFile()
        FileClose(Fno)
        FileOpen(Fno, LogFlname, OpenMode.Output)
        FileClose(Fno)
        System.IO.File.Delete(LogFlname)
        Exit Sub
L10:
        FileClose(Fno)
        If CltureFlg Then
            qw = MsgBox("Unable to clear log!", vbSystemModal + vbCritical + vbOKOnly, "log clear")
        Else
            qw = MsgBox("ログﾞのクリアができません！", vbSystemModal + vbCritical + vbOKOnly, "log clear")
        End If
    End Sub

    ''' <summary>
    ''' Flashes the hit picture by flipping PIC1's visibility each tick. After アタリ静止時間 seconds since
    ''' 開始9 it hides PIC1 and stops itself, which ends the wait loop in DRM_Stop.
    ''' </summary>
    Private Sub TMR_BK3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMR_BK3.Tick
        停止9 = timeGetTime()
        経過9 = (CDbl(停止9) - CDbl(開始9)) / 1000
        If 経過9 >= CType(アタリ静止時間, Object) Then
            TMR_BK3.Enabled = False
            If PIC1.Visible = True Then PIC1.Visible = False
        Else
            ' The second = is a comparison, so PIC1 takes the opposite of its current visibility.
            PIC1.Visible = PIC1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Remote auto-start, ticking only while idle. Each tick runs the usage and remote checks,
    ''' shows the hidden drum window, and announces DrmGoTxt with any multiplier; the spin starts
    ''' after more than 2 * RmtHyoTime ticks.
    ''' </summary>
    Private Sub DispTmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DispTmr.Tick
        Dim ret As Boolean
        ' The timer keeps ticking while a spin loop pumps messages, and this check keeps it from
        ' starting a second spin.
        If DRMACT = True Then Exit Sub
        Dim tmtaim As Integer

        ' StartB is reset to 1 before the checks; if it is below 1 afterwards, the tick does
        ' nothing.
        StartB = 1
        Call UseTimeCheck()
        ret = RmtTxtCheck(UserID)
        ' A hidden window is shown first and that tick ends there, so the countdown starts on the
        ' next tick.
        If StartB >= 1 Then
            If PicBack.Visible = False Then
                PicBack.Visible = True
                WakuPaintStart()
                If RmtFlg Then ret = Rmtlothyo(UserID, 0)
                Exit Sub
            End If
            RMTLB1.Visible = True
            ' A multiplier of 2 or more is shown after the text, for example "x 5".
            If StartB >= 2 Then
                RMTLB1.Text = Trim(DrmGoTxt) + " x " + CType(StartB, String)
            Else
                RMTLB1.Text = Trim(DrmGoTxt)
            End If
            StartCnt = StartCnt + 1
            ' For RmtHyoTime = 3, the spin starts on the 7th counted tick.
            If DRMACT = False And StartCnt > 2 * RmtHyoTime Then
                StartCnt = 0
                Call DRM_Start()
                If RmtFlg Then
                    ret = RmtDataUpd(UserID, 1)
                End If
                RMTLB1.Visible = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Switches the side panel's pictures for a stage: 0 idle (PIC0 only), 1 spinning, 2 reach, 3
    ''' hit. It does nothing unless BkSpGamUse is on and SltBfrm is open, and always returns 0.
    ''' </summary>
    Private Function BkGamSet(ByVal N1 As Integer) As Integer
        Dim ret As Integer
        ret = 0
        If BkSpGamUse = False Then Exit Function
        If Application.OpenForms.OfType(Of SltBfrm)().Any() Then
            ' Stages 1 to 3 hide only the previous stage's pictures, so they rely on being called
            ' in the order DRM_Start and DRM_Stop use.
            Select Case N1
                Case 0
                    SltBfrm.PIC0.Visible = True
                    SltBfrm.PIC1.Visible = False
                    SltBfrm.PIC2.Visible = False
                    SltBfrm.PIC3.Visible = False
                Case 1
                    SltBfrm.PIC1.Visible = True
                    SltBfrm.PIC0.Visible = False
                Case 2
                    SltBfrm.PIC2.Visible = True
                    SltBfrm.PIC1.Visible = False
                Case 3
                    SltBfrm.PIC3.Visible = True
                    SltBfrm.PIC1.Visible = False
                    SltBfrm.PIC2.Visible = False
            End Select
        End If
        BkGamSet = ret
    End Function
    Private Sub Pic99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
