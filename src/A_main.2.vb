' Holds the slot program's shared settings and play state as public module fields, and saves them
' to text files in SllotDataFolder or loads them back. skanri.dat stores the drum image paths,
' drum count and size, screen size and two first-run flags. kakurnd1.dat stores per-row counts,
' hit counts and probabilities, and kakurnd2.dat stores the second probability table and the
' arbitrary-probability values. kanri.dat stores one ID string. Each writer and its reader must
' list the same fields in the same order, because Input reads back by position what WriteLine
' wrote, and the Init routines fill defaults before saving.
Imports Microsoft.VisualBasic.ControlChars

Module A_main

    '-------------------------------------------------------------------------------
    '　データベースから読み込みに使用するレイアウト構造体
    '-------------------------------------------------------------------------------
    Structure RTDATA
        ''' <summary>
        ''' Fixed lengths total 41 characters per record (1+4+2+2+2+2+24+2+2). VBFixedString sets
        ''' the length only for the Visual Basic file functions such as FilePut and FileGet.
        ''' Assigning a longer string to a field in code does not shorten it.
        ''' </summary>
        <VBFixedString(1)> Public DRX1 As String
        <VBFixedString(4)> Public DR1 As String
        <VBFixedString(2)> Public DR2 As String
        <VBFixedString(2)> Public DR3 As String
        <VBFixedString(2)> Public DR4 As String
        <VBFixedString(2)> Public DR5 As String
        <VBFixedString(24)> Public DR6 As String
        <VBFixedString(2)> Public DR7 As String
        <VBFixedString(2)> Public DR8 As String
    End Structure

    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public WIN_NO As Integer                            '導入時のWIN機種を保持する
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public DftFont As String                            '使用するデフォルトフォント名
    ''' <summary>
    ''' GAM_H and GAM_W hold the screen height and width in pixels, taken from GetSystemMetrics(1)
    ''' and GetSystemMetrics(0) and saved in skanri.dat. GamenHWChek compares them with the live
    ''' screen to detect a resolution change.
    ''' </summary>
    Public GAM_H As Long
    Public GAM_W As Long
    ''' <summary>
    ''' DRM_H and DRM_W are the drum size. The default routines always set them equal, derived from
    ''' the screen size.
    ''' </summary>
    Public DRM_H As Long
    Public DRM_W As Long
    ''' <summary>
    ''' Set to 7 by every default routine here, matching the seven drum image paths filled into
    ''' PFNM.
    ''' </summary>
    Public Drm_suu As Short                             'ドラムの数
    ''' <summary>
    ''' Eight entries, 0 to 7. The defaults fill entries 0 to 6 with d1.png to d7.png and leave
    ''' entry 7 empty, and all eight are saved and read back.
    ''' </summary>
    Public PFNM(7) As String
    Public 画面変更 As Boolean
    Public 初回登録 As Boolean
    Public InitPlay As Boolean                          'ゲーム中の初期化済みフラグ
    Public KA5 As String                                '表示文字(スタート文字）
    Public KA6 As String                                'ストップ文字
    Public KA7 As String                                '加速文字
    Public KA8 As String                                '減速文字
    Public KA9 As String                                '停止文字
    Public KA10 As String                               '停止文字カウント
    Public KA11 As Integer                              '停止時間カウント用
    Public KA12 As Integer
    Public KA1 As Boolean                               'スタートキー応答 False=応答可能,True=不用
    Public KA2 As Boolean                               'ストップキー応答 False=応答可能,true=不要
    Public STBNAME As String                            'メニュー＞環境設定 -スタートボタン名
    Public ENBNAME As String                            'メニュー＞環境設定 -終了ボタン名
    Public ACCNAME As String                            'メニュー＞環境設定 -加速ボタン(非表示）
    Public DCCNAME As String                            'メニュー＞環境設定 -減速ボタン(非表示)
    Public DrmTrsColor As Integer                       'ドラムバックカラー(透過色）
    Public FrmTrsColor As Integer                       'フォームバックカラー
    ''' <summary>
    ''' 51 entries, indexes 0 to 50.
    ''' </summary>
    Public SND_DATA(50) As String                       '効果音
    Public IDnum As Boolean
    ''' <summary>
    ''' HONSUU, ATASUU and KAK_P1 are indexed 0 to 7 and saved row by row to kakurnd1.dat.
    ''' </summary>
    Public HONSUU(7) As Long                            '本数
    Public ATASUU(7) As Long                            '当り数
    Public ZENSUU As Long                               '計画全数
    ''' <summary>
    ''' KAK_P1 is saved in kakurnd1.dat and KAK_P2 in kakurnd2.dat. UsrRndInit starts KAK_P2 as a
    ''' copy of KAK_P1.
    ''' </summary>
    Public KAK_P1(7) As Single
    Public KAK_P2(7) As Single
    Public KAK_OP1 As Integer
    Public KAK_OP2 As Integer
    Public KAK_OUT1 As Long
    Public KAK_OUT2 As Long
    Public KAK_OUT3 As Single
    Public 残本数 As Long                               'プレイした本数
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public KaKuse1 As Boolean                           '任意確率使用フラグ
    Public KakDft1 As Single                            '任意確率：1の確率
    Public KakDft2 As Single                            '任意確率：2の確率
    Public KakDft3 As Single                            '任意確率：3の確率
    Public KakDft4 As Single                            '任意確率：4の確率
    Public KakDft5 As Single                            '任意確率：5の確率
    Public ATADft2 As Long                              '任意確率：1の数
    Public ATADft3 As Long                              '任意確率：2の数
    Public ATADft4 As Long                              '任意確率：3の数
    Public ATADft5 As Long                              '任意確率：4の数
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public AtaGam(9) As String                          'アタリ時表示：画像ファイル名
    Public AtaUse(9) As Byte                            'アタリ時表示：True=使用可
    Public AtaGamFT As String                           'アタリ時：1,2のよきに表示する場所をしていするファイル名
    Public AtaGamFNM As String                          'アタリ時表示：画像ファイル名
    Public BackGamFNM As String                         '背景画像ファイル名
    Public GamHyoFlg3 As Short                          'ハズレ時に表示するかのフラグ
    Public GamW3 As Integer                             'ハズレ時に表示する画面の幅
    Public GamH3 As Integer                             'ハズレ時に表示する画面の高さ
    Public WakuUse As Boolean                           '枠使用の有無
    ''' <summary>
    ''' Nine entries, 0 to 8; the existing note says entry 0 is the low-speed frame colour.
    ''' </summary>
    Public WakuCol(8) As Long                           '枠色：当り種類別（Ｘ８個）　　WakuCol(0) 低速中の枠色
    Public WakuInt1 As Long                             '枠：上下の枠幅
    Public WakuInt2 As Long                             '枠：左右の枠幅
    Public WakuInt3 As Long                             '枠：枠中心部と上下幅
    Public WakuW As Integer                             '枠のブラシ幅
    Public 停止時間 As Integer                          '回転後の停止時間
    Public リーチ時間 As Integer                        'リーチ時間
    Public アタリ静止時間 As Integer                    '当り静止時間
    Public ハズレ静止時間 As Integer                    'ハズレ静止時間
    Public 特殊リーチ As Integer                        '特殊リーチカウント
    Public リーチ確率 As Integer                        'リーチ確率
    Public WhyoTime As Integer                          'ウインドー表示時間
    Public WStrTime As Integer                          'ウインドー表示開始時間
    Public ストップ使用 As Boolean                        'ストップボタンの使用
    Public 音使用 As Boolean
    Public マウス使用 As Boolean
    Public アタリ表示 As Boolean
    Public ハズレ表示 As Boolean
    Public 終了表示 As Boolean
    Public 本数表示 As Boolean
    Public StopHow As Integer                           'ストップの掛け方(0=即停止 　1=クール停止 　2=アメ）
    Public 停止枠色 As Long                             '停止中の枠の色
    ''' <summary>
    ''' Fixed display strings, kept separate from the changeable KA5 to KA9 fields.
    ''' </summary>
    Public Const 停止文字 As String = "ていしちゅう"
    Public ドラム枠色 As Long                           'ドラム枠の色
    Public StBack As Integer
    Public Const スタート文字 As String = "スロットして"
    Public Const ストップ文字 As String = "ストップして"
    Public Const 加速文字 As String = "まわるよ！"
    Public Const 減速文字 As String = "とまるよ！"
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public DrmUse3 As Boolean                           '3個同時回転する
    Public 回転間隔1 As Integer                         '回転の間隔(ミリ秒)
    Public 回転間隔2 As Integer
    Public 回転間隔3 As Integer
    Public 最高速度1 As Integer                         '最高速度
    Public 最高速度2 As Integer
    Public 最高速度3 As Integer
    Public 加速度 As Integer
    Public 減速度 As Integer
    Public 動作間隔 As Integer                          '（ミリ秒）　変えない方がいい！
    Public DrmTstMode As Short                          '1.ドラムテストの時 = 1
    Public SpKaku(10) As Integer
    Public SpKakuRL(10) As Single
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public RmtFlg As Boolean                            '遠隔通信有りフラグ
    Public RmtSize As Short                             '遠隔データのサイズ
    Public RmtFontName As String                        '遠隔用表示フォント
    Public RmtFontSize As Short
    Public RmtFontCol As Integer
    Public RmtFontItalic As Byte
    Public RmtFontBold As Byte
    Public RmtHyoTime As Byte
    Public Rmtlotaddress As String
    Public RmtGuestS As Short                           'ゲスト連続の場合
    Public RmtEventName As String                       '遠隔のゲーム記録のイベント名
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public SlotFormName As String                       'フォームの名前
    Public DrmSetFlg As Integer                         'ドラム表示設定のフラグ
    Public GamTrsLv As Short                            '画像の透過率レベル 0,1,2,3...9
    Public DrmGamTrs As Boolean                         'ドラム背景を透過
    Public Atasyusuu(16) As Integer                     '当せん時の出現する種類と数
    Public ReachCut As Integer                          'リーチ確率でのカット率(％)
    Public AtahyoFlg As Boolean
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public LogUse As Boolean                            'LOG採取するしないフラグ
    Public LogLvNo As Integer
    Public LogFlname As String                          'Log採取していたファイル名
    Public VolCtlNam As String                          'ボリュームコントロールアプリ名
    Public VolSndNam As String
    Public ZanOpenSyu As Integer                        '残数を表示する種類番号
    Public VistaPrgFlg As Boolean                       'Vista以降でプログラムファイルにセーブしている
    Public RollSyu As Integer
    Public DrmSizeA As Boolean                          '自動サイズ変更
    Public DrmSizeValue As Integer
    Public DrmPlaceX As Short                           '自動サイズ変更時の横位置のオフセット
    Public DrmPlaceY As Short                           '自動サイズ変更時の縦位置のオフセット
    Public DrmSizeCHG As Boolean
    Public FormSizeA As Boolean
    Public FormSizeX As Short
    Public FormSizeY As Short
    Public FormPlaceX As Short
    Public FormPlaceY As Short
    Public OsLevel As Short                             '1.Windows 7 or Vista
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public DrmSZ_ORG As Integer                         'ドラムの元サイズ
    Public DrmPX_ORG As Integer
    Public DrmPY_ORG As Integer
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public UserID As String                           'USER側　IDフラグ(登録:true 未登録:false)
    Public StpFrsh As Boolean                         'ストップ時画像をフラッシュさせるフラグ
    Public StpFrshGam As Boolean                      'ストップ時画像のフラッシュファイル名
    Public DINT9 As Integer                           'ストップ時の加算
    Public KidouFl As Short
    Public UpFlg As Boolean                           '設定チェンジフラグ
    Public InitEndFlg As Boolean                      '初期設定済みフラグ
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public TopHyo As Boolean                          '背景画像表示のフラグ
    Public GamHyoCtl As Boolean                       '画像表示の制御
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    Public PreSikiCode As String                      '前に登録されていたシリアル番号

    ''' <summary>
    ''' Win32 call. Index 0 returns the primary screen width in pixels, and index 1 returns its
    ''' height.
    ''' </summary>
    Public Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' Win32 call that raises or lowers the cursor display counter; the cursor is shown while the
    ''' counter is zero or more.
    ''' </summary>
    Public Declare Function ShowCursor Lib "user32" (ByVal bShow As Integer) As Integer

    ''' <summary>
    ''' Replaces the whole content of kanri.dat with DM as one line. Returns True only after the
    ''' write and close finish. Any error jumps to the handler while the result is still the False
    ''' set below, so the caller gets False after the message.
    ''' </summary>
    Function IdFlUpd(ByVal DM As String) As Boolean
        On Error GoTo UPD_ERR
        Dim FL As Integer
        Dim FILE As String
        FL = FreeFile()

        IdFlUpd = False
        FILE = SllotDataFolder & "\kanri.dat"
        ' FreeFile hands out a number with no open file, so this close runs before the open
        ' without effect on other open files.
        FileClose(FL)
        ' Output mode truncates an existing kanri.dat, so only the line written next remains.
        FileOpen(FL, FILE, OpenMode.Output)

        ' WriteLine puts the string in double quotes, which Input strips when the file is read
        ' back.
        WriteLine(FL, DM)
        FileClose(FL)
        IdFlUpd = True
        Exit Function

UPD_ERR:
        If CltureFlg Then
            MsgBox("File write error.(kanri.dat)" & vbCrLf _
                 & "Check disk and file attributes!", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox("ファイル書こみエラーです。(kanri.dat)" & vbCrLf _
                 & "ディスクやファイル属性を確認してください！", MsgBoxStyle.Critical, "Error")
        End If
        Exit Function
    End Function

    ''' <summary>
    ''' Detects a change of screen resolution since the last save. If either stored size differs
    ''' from the live screen, it reloads skanri.dat and replaces only the two screen sizes. It then
    ''' saves again, so the next start no longer sees a change. It sets DrmSizeCHG and shows S_rnd3
    ''' modally before stopping the program.
    ''' </summary>
    Public Sub GamenHWChek()
        画面変更 = False
        If GAM_W <> GetSystemMetrics(0) Then 画面変更 = True
        If GAM_H <> GetSystemMetrics(1) Then 画面変更 = True

        If 画面変更 Then
            ' Reload first so the file written below keeps the stored drum paths, count and flags.
            ' The old screen size read here is overwritten on the next two lines.
            KanriRead()
            GAM_W = GetSystemMetrics(0)
            GAM_H = GetSystemMetrics(1)
            KanriWrite()
            If CltureFlg Then
                MsgBox("The resolution has changed." & vbCrLf _
                     & "Match the resolution of the drum data to the screen.", vbInformation, "Resolution change")
            Else
                MsgBox("解像度が変わりました。" & vbCrLf _
                     & "ドラムデータの解像度を画面に合わせます。", vbInformation, "解像度変更")
            End If
            ' Set before the dialog opens so the flag is already in place while S_rnd3 runs.
            DrmSizeCHG = True
            S_rnd3.ShowDialog()
            画面変更 = False
            ' After the modal dialog closes, the user is asked to restart and End stops the whole
            ' process. Code after a GamenHWChek call never runs when a change was found.
            If CltureFlg Then
                MsgBox("Restart the software.", vbInformation, "Resolution change")
            Else
                MsgBox("ソフトウェアを再起動してください。", vbInformation, "解像度変更")
            End If
            End
        End If
    End Sub

    ''' <summary>
    ''' Writes skanri.dat as 16 lines in a fixed order: the eight PFNM paths, then the drum count,
    ''' drum width and height, screen width and height, InitPlay, DrmTrsColor and 初回登録. KanriRead
    ''' reads them in exactly this order, so any field added here must be added there at the same
    ''' position.
    ''' </summary>
    Public Sub KanriWrite()
        On Error GoTo FileWrtEra
        Dim FL As Integer
        Dim FILE As String
        Dim i As Integer
        FL = FreeFile()
        FILE = SllotDataFolder & "\skanri.dat"
        FileClose(FL)
        ' Output mode truncates the old file first.
        FileOpen(FL, FILE, OpenMode.Output)

        For i = 0 To 7
            WriteLine(FL, PFNM(i))
        Next

        WriteLine(FL, Drm_suu)
        WriteLine(FL, DRM_W)
        WriteLine(FL, DRM_H)
        WriteLine(FL, GAM_W)
        WriteLine(FL, GAM_H)
        ' WriteLine writes Booleans as #TRUE# or #FALSE#, a form that Input turns back into
        ' Boolean values.
        WriteLine(FL, InitPlay)
        WriteLine(FL, DrmTrsColor)
        WriteLine(FL, 初回登録)
        FileClose(FL)
        Exit Sub

FileWrtEra:
        ' Closes the number before reporting, so the file is not left open after a failed write.
        FileClose(FL)


        If CltureFlg Then
            MsgBox("File write error.(skanri.dat)" & vbCrLf _
                 & "Check disk and file attributes!", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox("ファイル書こみエラーです。(skanri.dat)" & vbCrLf _
                 & "ディスクやファイル属性を確認してください！", MsgBoxStyle.Critical, "Error")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads the 16 values in the order KanriWrite wrote them. Any failure, such as a missing file
    ''' or a value that does not convert, goes to the handler.
    ''' </summary>
    Public Sub KanriRead()
        On Error GoTo FileRedEra
        Dim FL As Integer
        Dim FILE As String
        Dim i As Integer
        FL = FreeFile()
        FILE = SllotDataFolder & "\skanri.dat"
        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Input)

        For i = 0 To 7
            Input(FL, PFNM(i))
        Next

        Input(FL, Drm_suu)
        Input(FL, DRM_W)
        Input(FL, DRM_H)
        Input(FL, GAM_W)
        Input(FL, GAM_H)
        Input(FL, InitPlay)
        Input(FL, DrmTrsColor)
        Input(FL, 初回登録)
        FileClose(FL)
        Exit Sub

FileRedEra:
        ' Recovery path: KanriDataInit rebuilds default drum settings from the current screen and
        ' writes a new skanri.dat. The process then ends so the next start reads the new file from
        ' the beginning.
        FileClose(FL)
        If CltureFlg Then
            MsgBox("File read error.(skanri.dat)" & vbCrLf _
                 & "Recreate preferences.", MsgBoxStyle.Critical, "Environment settings")
        Else
            MsgBox("ファイル読み込みエラーです。(skanri.dat)" & vbCrLf _
                 & "環境設定を再作成します。", MsgBoxStyle.Critical, "環境設定")
        End If
        KanriDataInit()

        If CltureFlg Then
            MsgBox("Recreated." & vbCrLf _
                 & "Start up the software again.", MsgBoxStyle.Information, "Processing Result")
        Else
            MsgBox("再作成しました。" & vbCrLf _
                 & "再度、ソフトウェアを立ち上げてください。", MsgBoxStyle.Information, "処理結果")
        End If
        End
    End Sub

    ''' <summary>
    ''' Resets the ID to a fixed sample value and saves it to kanri.dat straight away.
    ''' </summary>
    Public Sub IdDataInit()
        UserID = "SampleID"
        IdDataWrite()
    End Sub

    ''' <summary>
    ''' Rebuilds default drum settings from the current screen and saves them. It leaves InitPlay
    ''' and 初回登録 as they are in memory, so those values are written unchanged.
    ''' </summary>
    Public Sub KanriDataInit()
        GAM_W = GetSystemMetrics(0)
        GAM_H = GetSystemMetrics(1)

        Dim i As Short
        ' Height-to-width ratio; the / operator divides in floating point, so Long operands do not
        ' truncate the ratio.
        Dim kaihi As Single = GAM_H / GAM_W

        ' Three square drums share 30/32 of the screen width. Below a ratio of 0.7 the size is
        ' also scaled by ratio/0.75. Example 1920x1080: ratio 0.5625 gives
        ' (0.5625/0.75)*(30*1920/32)/3 = 0.75*1800/3 = 450. Example 1280x1024: ratio 0.8 takes the
        ' Else branch, giving 30*1280/32/3 = 400.
        If kaihi < 0.7 Then
            DRM_W = Int(((kaihi / 0.75) * ((30 * GAM_W) / 32)) / 3)
            DRM_H = DRM_W
        Else
            ' Ratios from 0.7 up, including 0.7 to 0.75, use the full 30/32 width without scaling.
            ' Int truncates the fraction, for example 1366 wide gives 426.875, stored as 426.
            DRM_W = Int(((30 * GAM_W) / 32) / 3)
            DRM_H = DRM_W
        End If

        ' Clear all eight slots first so entry 7, which gets no default path, ends up empty and
        ' not left from earlier data.
        For i = 0 To 7
            PFNM(i) = ""
        Next

        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"

        Drm_suu = 7
        ' ToOle returns the colour in OLE BGR order; for white it is 16777215 (all three bytes
        ' 255).
        DrmTrsColor = ColorTranslator.ToOle(System.Drawing.Color.White)

        ' Without this save the defaults would exist only in memory.
        KanriWrite()
    End Sub

    ''' <summary>
    ''' Full first-time setup. It runs KanInit, builds the same default drum size and paths as
    ''' KanriDataInit, and clears both first-run flags. It then shows S_rnd3 and SltDrmSp in turn as
    ''' modal dialogs. The save happens only after both dialogs close, so any shared fields they
    ''' change are saved too.
    ''' </summary>
    Public Sub KanriInit()
        KanInit()

        GAM_W = GetSystemMetrics(0)
        GAM_H = GetSystemMetrics(1)

        Dim i As Integer
        Dim kaihi As Single = GAM_H / GAM_W

        If kaihi < 0.7 Then
            DRM_W = Int(((kaihi / 0.75) * ((30 * GAM_W) / 32)) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W) / 32) / 3)
            DRM_H = DRM_W
        End If

        For i = 0 To 7
            PFNM(i) = ""
        Next

        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"

        Drm_suu = 7
        DrmTrsColor = ColorTranslator.ToOle(System.Drawing.Color.White)
        初回登録 = False
        InitPlay = False
        If CltureFlg Then
            MsgBox("Set the initial screen (drum)." & vbCrLf _
                 & "Match the resolution of the drum data to the screen.", vbInformation, "Initialization")
        Else
            MsgBox("初期画面(ドラム)を設定します。" & vbCrLf _
                 & "ドラムデータの解像度を画面に合わせます。", vbInformation, "初期設定")
        End If
        ' DrmSizeCHG is set before S_rnd3 opens, as in GamenHWChek.
        DrmSizeCHG = True
        S_rnd3.ShowDialog()
        画面変更 = False

        If CltureFlg Then
            MsgBox("Sets the drum rotation speed.", vbExclamation, "Initialization")
        Else
            MsgBox("ドラム回転スピードを設定します。", vbExclamation, "初期設定")
        End If

        ' 0 here, as against 1 for a drum test, is the mode in effect while SltDrmSp is open.
        DrmTstMode = 0 'drumテストではない
        SltDrmSp.ShowDialog()
        ' Single save point for this routine; nothing is written to skanri.dat until both dialogs
        ' have been closed.
        KanriWrite()
    End Sub

    ''' <summary>
    ''' Same defaults as KanriInit without any messages or dialogs. It differs in setting 初回登録 to
    ''' True instead of False, and it saves at once.
    ''' </summary>
    Public Sub KanriInit_x()
        KanInit()

        GAM_W = GetSystemMetrics(0)
        GAM_H = GetSystemMetrics(1)

        Dim i As Integer
        Dim kaihi As Single = GAM_H / GAM_W

        If kaihi < 0.7 Then
            DRM_W = Int(((kaihi / 0.75) * ((30 * GAM_W) / 32)) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W) / 32) / 3)
            DRM_H = DRM_W
        End If

        For i = 0 To 7
            PFNM(i) = ""
        Next

        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"

        Drm_suu = 7
        DrmTrsColor = ColorTranslator.ToOle(System.Drawing.Color.White)
        初回登録 = True
        InitPlay = False
        KanriWrite()
    End Sub

    ''' <summary>
    ''' Reads kakurnd1.dat: eight rows of three values (HONSUU, ATASUU, KAK_P1), interleaved per
    ''' row, then ZENSUU, KAK_OUT1, KAK_OUT2, KAK_OUT3 and 残本数, 29 values in all. The order must
    ''' match RndSetWrite.
    ''' </summary>
    Public Sub RndSetRead()
        On Error GoTo FileRedEra
        Dim FL As Integer
        Dim FILE As String
        Dim GYO_NO As Short
        FL = FreeFile()
        FILE = SllotDataFolder & "\kakurnd1.dat"

        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Input)
        On Error GoTo FileRedEra

        For GYO_NO = 0 To 7
            Input(FL, HONSUU(GYO_NO))
            Input(FL, ATASUU(GYO_NO))
            Input(FL, KAK_P1(GYO_NO))
        Next GYO_NO

        Input(FL, ZENSUU)
        Input(FL, KAK_OUT1)
        Input(FL, KAK_OUT2)
        Input(FL, KAK_OUT3)
        Input(FL, 残本数)

        FileClose(FL)
        Exit Sub

FileRedEra:
        ' The routine does not roll back, so values read before a failure stay in the fields and
        ' later ones keep their old contents. After the warning the caller continues normally.
        FileClose(FL)
        If CltureFlg Then
            MsgBox("Data is incorrect.(kakurnd1)", (48 + 0), "FileRead")
        Else
            MsgBox("データが不正です。(kakurnd1)", (48 + 0), "FileRead")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Mirror of RndSetRead: writes the same 29 values in the same row-interleaved order, replacing
    ''' the old file.
    ''' </summary>
    Public Sub RndSetWrite()
        On Error GoTo FileWrEra
        Dim FL As Integer
        Dim FILE As String
        Dim GYO_NO As Short
        FL = FreeFile()
        FILE = SllotDataFolder & "\kakurnd1.dat"

        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Output)
        On Error GoTo FileWrEra

        For GYO_NO = 0 To 7
            WriteLine(FL, HONSUU(GYO_NO))
            WriteLine(FL, ATASUU(GYO_NO))
            WriteLine(FL, KAK_P1(GYO_NO))
        Next GYO_NO

        WriteLine(FL, ZENSUU)
        WriteLine(FL, KAK_OUT1)
        WriteLine(FL, KAK_OUT2)
        WriteLine(FL, KAK_OUT3)
        WriteLine(FL, 残本数)

        FileClose(FL)
        Exit Sub

FileWrEra:
        FileClose(FL)
        If CltureFlg Then
            MsgBox("Data is incorrect.(kakurnd1)", (48 + 0), "FileWrite")
        Else
            MsgBox("データが不正です。(kakurnd1)", (48 + 0), "FileWrite")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Sets default probability data in memory only; a separate RndSetWrite call is needed to save
    ''' it.
    ''' </summary>
    Public Sub RndSetInit()
        Dim GYO_NO As Integer

        ' Zero all eight rows so row 7, which gets no default below, ends at 0.
        For GYO_NO = 0 To 7
            HONSUU(GYO_NO) = 0
            ATASUU(GYO_NO) = 0
            KAK_P1(GYO_NO) = 0
        Next GYO_NO

        ' Each probability is the count divided by ZENSUU. For example 7/100 = 0.07. Rows 0 to 6
        ' hold 1+3+5+5+7+7+10 = 38 of the 100.
        HONSUU(0) = 1 : KAK_P1(0) = 0.01
        HONSUU(1) = 3 : KAK_P1(1) = 0.03
        HONSUU(2) = 5 : KAK_P1(2) = 0.05
        HONSUU(3) = 5 : KAK_P1(3) = 0.05
        HONSUU(4) = 7 : KAK_P1(4) = 0.07
        HONSUU(5) = 7 : KAK_P1(5) = 0.07
        HONSUU(6) = 10 : KAK_P1(6) = 0.1
        ZENSUU = 100
        ' The defaults agree with the rows above: 100 - 38 = 62 remain, and 62/100 = 0.62 is the
        ' value stored in KAK_OUT3.
        KAK_OUT1 = 62
        KAK_OUT2 = 0
        KAK_OUT3 = 0.62
        残本数 = 100
    End Sub

    ''' <summary>
    ''' Reads kakurnd2.dat: the eight KAK_P2 values, then KakDft1 to KakDft5, then the KaKuse1 flag,
    ''' 14 values in the order UsrRndWrite writes them. On failure, values already read stay and the
    ''' rest keep their previous contents.
    ''' </summary>
    Public Sub UsrRndRead()
        On Error GoTo FileRedEra
        Dim FL As Integer
        Dim FILE As String
        Dim GYO_NO As Short
        FL = FreeFile()
        FILE = SllotDataFolder & "\kakurnd2.dat"

        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Input)
        On Error GoTo FileRedEra

        For GYO_NO = 0 To 7
            Input(FL, KAK_P2(GYO_NO))
        Next GYO_NO

        Input(FL, KakDft1)
        Input(FL, KakDft2)
        Input(FL, KakDft3)
        Input(FL, KakDft4)
        Input(FL, KakDft5)
        Input(FL, KaKuse1)
        FileClose(FL)
        Exit Sub

FileRedEra:
        FileClose(FL)
        If CltureFlg Then
            MsgBox("Data is incorrect.(kakurnd2)", (48 + 0), "FileRead")
        Else
            MsgBox("データが不正です。(kakurnd2)", (48 + 0), "FileRead")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Starts the arbitrary-probability settings from the current KAK_P1 values, so KAK_P1 must be
    ''' loaded or initialised first. It clears the five default probabilities and turns the flag
    ''' off. Nothing is saved here.
    ''' </summary>
    Public Sub UsrRndInit()
        On Error GoTo GROSERR
        Dim GYO_NO As Integer

        For GYO_NO = 0 To 7
            KAK_P2(GYO_NO) = KAK_P1(GYO_NO)
        Next

        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        Exit Sub
GROSERR:            'エラー時の処理

        If CltureFlg Then
            MsgBox("Data is incorrect.(Arbitrary probability)", MsgBoxStyle.Exclamation, "Arbitrary probability initialization")
        Else
            MsgBox("データが不正です。(任意確率)", MsgBoxStyle.Exclamation, "任意確率初期化")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Mirror of UsrRndRead: writes the same 14 values in the same order, replacing kakurnd2.dat.
    ''' </summary>
    Public Sub UsrRndWrite()
        On Error GoTo FileWrEra
        Dim FL As Integer
        Dim FILE As String
        Dim GYO_NO As Short
        FL = FreeFile()
        FILE = SllotDataFolder & "\kakurnd2.dat"

        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Output)
        On Error GoTo FileWrEra

        For GYO_NO = 0 To 7
            WriteLine(FL, KAK_P2(GYO_NO))
        Next GYO_NO

        WriteLine(FL, KakDft1)
        WriteLine(FL, KakDft2)
        WriteLine(FL, KakDft3)
        WriteLine(FL, KakDft4)
        WriteLine(FL, KakDft5)
        WriteLine(FL, KaKuse1)
        FileClose(FL)
        Exit Sub

FileWrEra:
        FileClose(FL)
        If CltureFlg Then
            MsgBox("Data is incorrect.(kakurnd2)", (48 + 0), "FileWrite")
        Else
            MsgBox("データが不正です。(kakurnd2)", (48 + 0), "FileWrite")
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns the colour of the top-left pixel of the first drum image, PFNM(0). If the file is
    ''' missing it warns and returns Nothing, which for the Color structure is its default value,
    ''' Color.Empty.
    ''' </summary>
    Public Function GetDrmTrs(ByVal D1 As String) As System.Drawing.Color
        Dim BMP As System.Drawing.Bitmap
        If System.IO.File.Exists(PFNM(0)) Then
        Else
            If CltureFlg Then
                MsgBox("Cannot confirm drum image!" & vbCrLf & "Check NO1 drum.", MsgBoxStyle.Exclamation, "ERROR")
            Else
                MsgBox("ドラムを確認できません!" & vbCrLf & "NO1ドラムを確認してください。", MsgBoxStyle.Exclamation, "ERROR")
            End If
            Return Nothing
        End If
        ' Image.FromFile keeps the file open until disposed. Copying into a new Bitmap inside
        ' Using releases the file, and the pixel is then read from the copy.
        Using IMG As Image = Image.FromFile(PFNM(0))
            BMP = New System.Drawing.Bitmap(IMG)
        End Using
        GetDrmTrs = BMP.GetPixel(0, 0)
        BMP.Dispose()
    End Function


    ''' <summary>
    ''' Same as GetDrmTrs but reads the top-left pixel of the background image named in BackGamFNM.
    ''' When that file is missing it warns and returns Color.Empty.
    ''' </summary>
    Public Function GetFrmTrs(ByVal D1 As String) As System.Drawing.Color
        Dim BMP As System.Drawing.Bitmap
        If System.IO.File.Exists(BackGamFNM) Then
        Else
            If CltureFlg Then
                MsgBox("Cannot see background image!" & vbCrLf & "Check the background image file.", MsgBoxStyle.Exclamation, "ERROR")
            Else
                MsgBox("背景画像を確認できません!" & vbCrLf & "背景画像ファイルを確認してください。", MsgBoxStyle.Exclamation, "ERROR")
            End If
            Return Nothing
        End If
        Using IMG As Image = Image.FromFile(BackGamFNM)
            BMP = New System.Drawing.Bitmap(IMG)
        End Using
        GetFrmTrs = BMP.GetPixel(0, 0)
        BMP.Dispose()
    End Function

    ''' <summary>
    ''' Overwrites kanri.dat with the current UserID as one quoted line, the same file IdFlUpd
    ''' writes. On failure it closes the file number and shows an error message, without a result
    ''' for the caller.
    ''' </summary>
    Public Sub IdDataWrite()
        On Error GoTo FileWrtEra
        Dim FL As Integer
        Dim FILE As String
        Dim i As Integer
        FL = FreeFile()
        FILE = SllotDataFolder & "\kanri.dat"
        FileClose(FL)
        FileOpen(FL, FILE, OpenMode.Output)

        WriteLine(FL, UserID)
        FileClose(FL)
        Exit Sub

FileWrtEra:
        FileClose(FL)


        If CltureFlg Then
            MsgBox("File write error.(skanri.dat)" & vbCrLf _
                 & "Check disk and file attributes!", MsgBoxStyle.Critical, "Error")
        Else
            MsgBox("ファイル書こみエラーです。(skanri.dat)" & vbCrLf _
                 & "ディスクやファイル属性を確認してください！", MsgBoxStyle.Critical, "Error")
        End If
        Exit Sub
    End Sub


End Module
