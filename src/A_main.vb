' Holds the program's shared settings as public module variables and saves them as plain-text
' files under SllotDataFolder. skanri.dat keeps the drum image paths, drum and screen sizes and
' flags; kakurnd1.dat and kakurnd2.dat keep per-drum counts and probabilities; kanri.dat keeps a
' single ID value. Each file has a write routine and a read routine that must list the same fields
' in the same order, plus init routines that fill in defaults. The setup routines take drum sizes
' from the current screen through GetSystemMetrics and save them, and some also show configuration
' dialogs. GamenHWChek and the KanriRead failure path end the program after saving, and every
' message box is shown in English when CltureFlg is set and in Japanese otherwise.
Imports System.IO
Imports System.Math
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Module A_main
    Public WIN_NO As Integer
    Public DftFont As String
    '全画面
    Public Declare Function GetSystemMetrics Lib "user32" ( _
    ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' Win32 ShowCursor adjusts the cursor display counter: a nonzero argument increments it and
    ''' zero decrements it. The cursor is visible while the counter is zero or more, and the return
    ''' value is the new counter.
    ''' </summary>
    Public Declare Function ShowCursor Lib "user32" ( _
    ByVal bShow As Integer) As Integer
    Public Const スタート文字 As String = "スロットして"      '変更してツールボタンに使う
    Public Const ストップ文字 As String = "ストップして"
    Public Const 加速文字 As String = "まわるよ！"          '表示のみ
    Public Const 減速文字 As String = "とまるよ！"          '表示のみ
    Public Const 停止文字 As String = "ていしちゅう"        '表示のみ
    Public DrmPlaceX As Short    'ドラム位置Ｘ
    Public DrmPlaceY As Short    'ドラム位置Ｙ
    Public DrmSizeA As Boolean   '自動サイズ調整する
    Public DrmSizeValue As Integer   '自動サイズ調整値
    ''' <summary>
    ''' Set to True by GamenHWChek and KanriInit just before the S_rnd3 dialog is shown; nothing in
    ''' this module clears it.
    ''' </summary>
    Public DrmSizeCHG As Boolean

    'register
    Public GAM_H As Long   'ゲーム画面解像度縦
    ''' <summary>
    ''' Screen size in pixels as last saved to skanri.dat; GamenHWChek compares it with
    ''' GetSystemMetrics(0) and (1) to detect a resolution change.
    ''' </summary>
    Public GAM_W As Long   'ゲーム画面解像度横
    ''' <summary>
    ''' Every init routine here sets DRM_H equal to DRM_W, so the saved drum cell is square.
    ''' </summary>
    Public DRM_H As Long   'ドラム画面解像度縦
    Public DRM_W As Long   'ドラム画面解像度横
    ''' <summary>
    ''' Defaults to 7, matching the seven image paths the init routines put into PFNM(0) to PFNM(6).
    ''' </summary>
    Public Drm_suu As Short  'ドラム数
    ''' <summary>
    ''' Eight slots, indexes 0 to 7, each holding a drum image path. The defaults leave index 7
    ''' empty, and all eight are saved to and read from skanri.dat in index order.
    ''' </summary>
    Public PFNM(7) As String
    ''' <summary>
    ''' Raised by GamenHWChek when either saved dimension differs from the screen, and cleared again
    ''' after S_rnd3 closes.
    ''' </summary>
    Public 画面変更 As Boolean
    ''' <summary>
    ''' KanriInit saves it as False and KanriInit_x saves it as True.
    ''' </summary>
    Public 初回登録 As Boolean  'Trueは未登録
    Public InitPlay As Boolean '初回再生終了
    Public KA5 As String
    Public KA6 As String
    Public KA7 As String
    Public KA8 As String
    Public KA9 As String
    Public KA10 As String
    Public KA11 As Integer
    Public KA12 As Integer
    Public KA1 As Boolean
    Public KA2 As Boolean
    Public STBNAME As String              '開始
    Public ENBNAME As String              '解答
    Public ACCNAME As String              '加速
    Public DCCNAME As String              '減速
    Public ドラム枠色 As Long                              'ドラムリール枠
    Public 停止枠色 As Long                                '外野停止枠色
    ''' <summary>
    ''' Holds an OLE colour from ColorTranslator.ToOle; it defaults to white and is saved in
    ''' skanri.dat.
    ''' </summary>
    Public DrmTrsColor As Integer                          'drmの透過色指定		
    Public IDnum As Boolean 'ID番号使用する
    'importRND
    Public ZENSUU As Long                                  '特殊インポート総数
    'KAKURND
    Public KAK_OP1 As Integer  '確率有 
    Public KAK_OP2 As Integer
    ''' <summary>
    ''' Saved in kakurnd1.dat after the per-drum triples; RndSetInit sets them to 62, 0 and 0.62.
    ''' </summary>
    Public KAK_OUT1 As Long                                '確率計上数
    Public KAK_OUT2 As Long                                '確率残数
    Public KAK_OUT3 As Single                              '確率率
    'SEKKKAN
    Public 残本数 As Long                                  '残本数
    'Singleでは不正確
    'KAKURND
    Public KaKuse1 As Boolean
    Public KakDft1 As Single
    Public KakDft2 As Single
    Public KakDft3 As Single
    Public KakDft4 As Single
    Public KakDft5 As Single
    '各ドラム本数アタリ数確率設定
    'KAKURND option
    'ドラム確率オプション
    Public KAK_P1(7) As Single                   '各ドラム確率１(パーセント0〜N.NNN)
    ''' <summary>
    ''' UsrRndInit seeds this from KAK_P1, and the values are saved in kakurnd2.dat.
    ''' </summary>
    Public KAK_P2(7) As Single                   '各ドラム確率２
    ''' <summary>
    ''' Saved in kakurnd1.dat interleaved with ATASUU and KAK_P1, one triple per drum index.
    ''' </summary>
    Public HONSUU(7) As Long                     '各ドラム本数
    Public ATASUU(7) As Long                     '各ドラムアタリ数
    Public ATADft2 As Long
    Public ATADft3 As Long
    Public ATADft4 As Long
    Public ATADft5 As Long
    '各ガムの処理方法コード　アタリ画面表示許可　継続選択許可
    Public AtaUse(9) As Byte                                'アタリ表示許可1--0弾 1:1弾　
    Public AtaGamFT As String               'ゲーム画面切替ファイル名称
    Public AtaGam(9) As String               'ゲーム画面切替ファイル名称
    Public GamHyoFlg3 As Short                             'ゲームの表示方法　0--なし　1--選択時のみ　2--
    Public GamW3 As Integer            'ゲーム表示幅
    Public GamH3 As Integer            'ゲーム表示高さ
    Public 停止時間 As Integer             '停止時定速モード(ドラムスピード当り)
    Public リーチ時間 As Integer           'リーチ時間
    Public アタリ静止時間 As Integer       'あたり時静止時間
    Public ハズレ静止時間 As Integer       'はずれ時静止時間
    Public 特殊リーチ As Integer           '特殊リーチ回数
    Public リーチ確率 As Integer           '強制リーチ確率（50回転に一回の確率）
    Public WhyoTime As Integer         'アタリ外野表示時間
    Public WStrTime As Integer         '外野表示延長時間
    Public ストップ使用 As Boolean         'アタリ時すぐストップ
    Public 音使用 As Boolean               '音使用
    Public マウス使用 As Boolean           'マウスストップ許可
    Public アタリ表示 As Boolean           'アタリの場合アタリ表示許可
    Public ハズレ表示 As Boolean           'はずれの場合アタリ表示許可
    Public 終了表示 As Boolean             'ラスト表示許可　終了確認
    Public 本数表示 As Boolean             '本数表示
    'GAMEオプション
    Public StopHow As Integer     ''停止方法　0--クリック  1--一定時間
    Public StBack As Integer      'ストップ時背景
    'DRUMオプション　　　　ドラム数は上にあり
    Public DrmUse3 As Boolean             '使用
    Public 回転間隔1 As Integer            'ステップ実行時間
    Public 回転間隔2 As Integer            'ステップ実行時間
    Public 回転間隔3 As Integer            'ステップ実行時間
    Public 最高速度1 As Integer            '最高速度
    Public 最高速度2 As Integer            '最高速度
    Public 最高速度3 As Integer            '最高速度
    Public 加速度 As Integer               '加速度
    Public 減速度 As Integer               '減速度
    Public 動作間隔 As Integer             '停止時動作間隔
    'DRUMテストモード
    Public DrmTstMode As Short
    'リモートテスト
    Public RmtFlg As Boolean
    Public RmtSize As Short 'リモートformフォントサイズ倍数
    Public RmtFontName As String
    Public RmtFontSize As Short
    Public RmtFontCol As Integer
    Public RmtFontItalic As Byte  'italic:1など
    Public RmtFontBold As Byte   'bold:1など
    Public RmtHyoTime As Byte
    Public Rmtlotaddress As String           'ロット情報ファイル
    Public RmtGuestS As Short          '外野サイズ変更 1〜7を1/2〜ｘ（倍）
    Public RmtEventName As String            'イベント名
    Public AtaGamFNM As String           'ゲーム画面切替ファイル名称
    Public BackGamFNM As String
    Public BkSpGamUse As Boolean
    Public BkSpGamFl(4) As String
    Public BkSpXX As Integer
    Public BkSpYY As Integer
    Public BkSpWW As Integer
    Public BkSpHH As Integer
    Public WakuUse As Boolean      '枠使用
    Public WakuInt1 As Long                       '値　開始
    Public WakuInt2 As Long                       '値　終了
    Public WakuInt3 As Long                       '値　増
    Public WakuCol(8) As Long                              '色指定
    Public WakuW As Integer    '幅
    'アタリ関連
    Public Atasyusuu(16) As Integer                 'アタリ種類
    Public ReachCut As Integer           'リーチリールストップ
    Public SpKaku(10) As Integer                           '左　特殊アタリカクド
    Public SpKakuRL(10) As Single                          '右の左に比較
    'LOGファイル
    Public LogUse As Boolean               'ログファイルを使用する
    Public LogFlname As String               '名前
    Public LogLvNo As Integer          'ログレベル
    'パソコン違ったときテーブル再設定
    Public VolCtlNam As String      '音量コントロールフルパス名
    Public VolSndNam As String      'サウンドレコーダーWFファイル名
    'ドットインストール
    Public SND_DATA(50) As String
    Public TrsCd_R As Integer
    Public TrsCd_G As Integer
    Public TrsCd_B As Integer
    Public FrmTrsColor As Long
    Public ZanOpenSyu As Integer          '残りアタリを開く種類
    Public BkGamNo As Integer       '背景ゲームファイル指定変更ポイント
    Public BkGamNoCk As Integer
    Public VistaPrgFlg As Boolean
    Public RollSyu As Integer         '赤空回転方法
    Public SltVersion As Integer        '実行ファイルバージョン
    Public DrmSZ_ORG As Integer            '調整前データ
    Public DrmPX_ORG As Integer
    Public DrmPY_ORG As Integer

    'INIファイル
    '自動起動のときフォーム名
    Public KidouFl As Short 'スタートメニュー機動時は1
    Public InitEndFlg As Boolean
    Public UpFlg As Boolean
    Public OsLevel As Short 'XP=3,98ME=2,それ以外=1
    Public UserID As String
    Public PreSikiCode As String                        'システム解除コード保存変数
    Public TopHyo As Boolean      '表示形式
    Public SlotFormName As String
    Public AtahyoFlg As Boolean
    Public 拡張位置初期化 As Boolean
    Public 標準位置初期化 As Boolean
    Public FormPlaceX As Short   'フォーム位置(左上X座標)
    Public FormPlaceY As Short   'フォーム位置(左上X座標)
    Public FormSizeA As Boolean
    Public FormSizeX As Short    'フォームサイズX
    Public FormSizeY As Short    'フォームサイズY
    Public GamTrsLv As Short     ' ガム透過Lv
    Public DrmGamTrs As Boolean  'ドラムと背景をガム透過レベル分透過
    Public DINT9 As Integer      '整数9(正の値)
    Public StpFrsh As Boolean       'ストップアイコンと背景をリフレッシュコントロール
    Public StpFrshGam As Boolean     'ゲーム表示時ストップアイコンを一旦非表示　

    Public GamHyoCtl As Boolean
    ''' <summary>
    ''' Fixed-length string fields whose widths add up to 41 characters, so a record written with
    ''' these attributes always has the same width.
    ''' </summary>
    Public Structure RTDATA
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

    ''' <summary>
    ''' Replaces kanri.dat with the one string DM and returns True when the write succeeds.
    ''' </summary>
    Function IdFlUpd(ByVal DM As String) As Boolean
        ' The handler covers the whole body, so a failed open or write jumps to ER_RTN, shows a
        ' message and leaves the result False from the assignment below.
        On Error GoTo ER_RTN
        Dim FP As Integer
        FP = FreeFile()
        Dim F1 As String
        Dim Ans As Long
        IdFlUpd = False
        F1 = SllotDataFolder & "\kanri.dat"
        FileClose(FP)
        ' Output mode truncates any existing kanri.dat, so the file ends up holding only DM.
        FileOpen(FP, F1, OpenMode.Output)
        ' WriteLine writes the string in double quotes followed by a line end, the form that Input
        ' reads back.
        WriteLine(FP, DM)
        FileClose(FP)
        Return True
ER_RTN:
        If CltureFlg Then
            Ans = MsgBox("File write error.(kanri.dat)" & vbCrLf & _
                "Check disk and file attributes!", _
                MsgBoxStyle.Critical, "Error")
        Else
            Ans = MsgBox("ファイル書こみエラーです。(kanri.dat)" & vbCrLf & _
                "ディスクやファイル属性を確認してください！", _
                MsgBoxStyle.Critical, "Error")
        End If
    End Function
    ''' <summary>
    ''' Detects a change of screen resolution against the saved GAM_W and GAM_H. On a change it
    ''' rereads skanri.dat, stores the new size, saves, lets the user adjust the drums in S_rnd3 and
    ''' then stops the program with End, so a caller never continues past it after a change.
    ''' </summary>
    Sub GamenHWChek()
        画面変更 = False
        ' GetSystemMetrics(0) and (1) are SM_CXSCREEN and SM_CYSCREEN, the primary screen's width
        ' and height in pixels.
        If GAM_W <> GetSystemMetrics(0) Then
            画面変更 = True
        End If
        If GAM_H <> GetSystemMetrics(1) Then
            画面変更 = True
        End If
        If 画面変更 Then
            ' Rereading first means the write below keeps the other saved fields and changes only
            ' the two screen values. If the read fails, KanriRead itself ends the program.
            KanriRead()
            GAM_W = GetSystemMetrics(0)
            GAM_H = GetSystemMetrics(1)
            KanriWrite()
            Dim Ans As Long
            If CltureFlg Then
                Ans = MsgBox( _
                    "The resolution has changed." & vbCrLf & _
                    "Match the resolution of the drum data to the screen.", _
                    MsgBoxStyle.Information, _
                    "Resolution change")
            Else
                Ans = MsgBox( _
                    "解像度が変わりました。" & vbCrLf & _
                    "ドラムデータの解像度を画面に合わせます。", _
                    MsgBoxStyle.Information, _
                    "解像度変更")
            End If
            DrmSizeCHG = True
            ' ShowDialog blocks until S_rnd3 closes, so the flag reset and the restart message
            ' follow the user's adjustment.
            S_rnd3.ShowDialog()
            画面変更 = False
            If CltureFlg Then
                Ans = MsgBox( _
                    "Restart the software.", _
                    MsgBoxStyle.Information, _
                    "Resolution change")
            Else
                Ans = MsgBox( _
                    "ソフトウェアを再起動してください。", _
                    MsgBoxStyle.Information, _
                    "解像度変更")
            End If
            End
        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    '　環境ファイルの関するもの
    '-------------------------------------------------------------------------------------------------------------------------
    Sub KanriWrite()                                     '管理データファイル保存
        ' Saves skanri.dat as 15 lines: the eight PFNM paths, then Drm_suu, DRM_W, DRM_H, GAM_W,
        ' GAM_H, InitPlay, DrmTrsColor and 初回登録. KanriRead reads them back in exactly this order,
        ' so a new field must be added at the same position in both routines.
        Dim I As Integer
        Dim FP As Integer
        FP = FreeFile()
        Dim DAT_FILE As String
        Dim Ans As Long
        ' From here on any error jumps to ER_RTN, which closes the file number and shows a
        ' message. The caller gets no result, so a failed save shows only through that message.
        On Error GoTo ER_RTN
        DAT_FILE = SllotDataFolder & "\skanri.dat"
        FileClose(FP)
        FileOpen(FP, DAT_FILE, OpenMode.Output)
        For I = 0 To 7
            WriteLine(FP, PFNM(I))
        Next
        WriteLine(FP, (Drm_suu))
        WriteLine(FP, DRM_W)
        WriteLine(FP, DRM_H)
        WriteLine(FP, GAM_W)
        WriteLine(FP, GAM_H)
        ' WriteLine writes Boolean values in its own marked form (#TRUE# or #FALSE#), which Input
        ' parses back into Boolean fields.
        WriteLine(FP, InitPlay)
        WriteLine(FP, DrmTrsColor)
        WriteLine(FP, 初回登録)
        FileClose(FP)
        Exit Sub
ER_RTN:
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox( _
                "File write error.(skanri.dat)" & vbCrLf & _
                "Check disk and file attributes!", _
                MsgBoxStyle.Critical, _
                "Error")
        Else
            Ans = MsgBox( _
                "ファイル書こみエラーです。(skanri.dat)" & vbCrLf & _
                "ディスクやファイル属性を確認してください！", _
                MsgBoxStyle.Critical, _
                "Error")
        End If
        Exit Sub
    End Sub
    ''' <summary>
    ''' Loads skanri.dat field by field in the order KanriWrite saves it. Any failure, such as a
    ''' missing file, too few lines or a value that will not convert, closes the file and rebuilds
    ''' the defaults with KanriDataInit, which also saves them. It then asks the user to start the
    ''' software again and ends the program.
    ''' </summary>
    Sub KanriRead()                                      '管理データファイル読み込み
        Dim I As Integer
        Dim FP As Integer
        FP = FreeFile()
        Dim DAT_FILE As String
        Dim Ans As Long
        On Error GoTo ER_RTN
        DAT_FILE = SllotDataFolder & "\skanri.dat"
        FileClose(FP)
        ' Input mode needs the file to exist, so a missing skanri.dat goes straight to ER_RTN.
        FileOpen(FP, DAT_FILE, OpenMode.Input)
        For I = 0 To 7
            Input(FP, PFNM(I))
        Next
        Input(FP, Drm_suu)
        Input(FP, DRM_W)
        Input(FP, DRM_H)
        Input(FP, GAM_W)
        Input(FP, GAM_H)
        Input(FP, InitPlay)
        Input(FP, DrmTrsColor)
        Input(FP, 初回登録)
        FileClose(FP)
        Exit Sub
ER_RTN:
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox( _
                "File read error.(skanri.dat)" & vbCrLf & _
                "Recreate preferences.", _
                MsgBoxStyle.Critical, _
                "Environment settings")
        Else
            Ans = MsgBox( _
                "ファイル読み込みエラーです。(skanri.dat)" & vbCrLf & _
                "環境設定を再作成します。", _
                MsgBoxStyle.Critical, _
                "環境設定")
        End If
        KanriDataInit()
        If CltureFlg Then
            Ans = MsgBox( _
                "Recreated." & vbCrLf & _
                "Start up the software again.", _
                MsgBoxStyle.Information, _
                "Processing Result")
        Else
            Ans = MsgBox( _
                "再作成しました。" & vbCrLf & _
                "再度、ソフトウェアを立ち上げてください。", _
                MsgBoxStyle.Information, _
                "処理結果")
        End If
        End
    End Sub ':管理データを読んでコントロールに挿入する
    ''' <summary>
    ''' Resets UserID to the fixed sample value and saves it to kanri.dat through IdDataWrite.
    ''' </summary>
    Sub IdDataInit()
        UserID = "SampleID"
        IdDataWrite()
    End Sub
    ''' <summary>
    ''' Rebuilds and saves the skanri.dat defaults from the current screen without showing any
    ''' dialog. InitPlay and 初回登録 are not assigned here, so whatever they currently hold is what
    ''' gets saved.
    ''' </summary>
    Sub KanriDataInit()                                  '環境設定再作成2Write
        A_main.GAM_W = GetSystemMetrics(0)
        A_main.GAM_H = GetSystemMetrics(1)
        ' GAMEフォーム基本設定
        Dim DD3 As Single
        ' Height-to-width ratio of the screen. Below 0.7 the width formula is scaled by DD3/0.75:
        ' for 1920x1080, DD3 = 0.5625, 30*1920/32 = 1800, /3 = 600, and 600 times 0.75 gives 450.
        ' For 1024x768, DD3 = 0.75, so the result is 960/3 = 320.
        DD3 = A_main.GAM_H / A_main.GAM_W
        If DD3 < 0.7 Then
            A_main.DRM_W = Int(DD3 / 0.75 * (30 * A_main.GAM_W / 32) / 3)    '6/8=3/4=0.75
            A_main.DRM_H = A_main.DRM_W
        Else
            A_main.DRM_W = Int((30 * A_main.GAM_W / 32) / 3)        '4答　
            A_main.DRM_H = A_main.DRM_W
        End If
        ' The saved DRM_W is the smaller of a quarter of the screen width and 40% of its height.
        ' For 1920x1080, A5 = 480 and B5 = Int(432.0) = 432, so DRM_W = DRM_H = 432.
        Dim A5 As Integer
        Dim B5 As Integer
        A5 = Int(GAM_W / 4)   '値　スロットの回転画面をモニターの4分の１にする
        B5 = Int(0.4 * GAM_H)   '値　ドラムは３列あり半分にする
        If (A5 > B5) Then
            DRM_W = B5
        Else
            DRM_W = A5
        End If
        DRM_H = DRM_W
        Dim I As Short
        For I = 0 To 7
            PFNM(I) = ""
        Next
        ' The paths are built from SllotDataFolder at this moment and saved as full paths, so they
        ' stay tied to that folder.
        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"
        A_main.Drm_suu = 7


        ' ToOle gives the BGR integer form, which for white is 16777215 and fits the Integer
        ' field.
        DrmTrsColor = ColorTranslator.ToOle(Color.White)
        KanriWrite()
    End Sub
    ''' <summary>
    ''' Full interactive setup. It calls KanInit, sizes the drums from the screen, fills in the
    ''' default image paths and clears 初回登録 and InitPlay. It then opens S_rnd3 for the drum size and
    ''' SltDrmSp for the rotation speed, with DrmTstMode reset to 0 first, and saves skanri.dat
    ''' after both dialogs so any changes they make to these shared fields are included.
    ''' </summary>
    Sub KanriInit()                                      '管理データファイルの初期化
        KanInit()
        A_main.GAM_W = GetSystemMetrics(0)
        A_main.GAM_H = GetSystemMetrics(1)
        ' GAMEフォーム基本設定
        Dim DD3 As Single
        ' Uses the same aspect rule as KanriDataInit, but no A5/B5 limit follows here. On
        ' 1920x1080 the 450 from this branch is the DRM_W that S_rnd3 starts from.
        DD3 = A_main.GAM_H / A_main.GAM_W
        If DD3 < 0.7 Then
            A_main.DRM_W = Int(DD3 / 0.75 * (30 * A_main.GAM_W / 32) / 3)    '6/8=3/4=0.75
            A_main.DRM_H = A_main.DRM_W
        Else
            A_main.DRM_W = Int((30 * A_main.GAM_W / 32) / 3)        '4答　
            A_main.DRM_H = A_main.DRM_W
        End If
        Dim I As Integer
        For I = 0 To 7
            PFNM(I) = ""
        Next
        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"
        A_main.Drm_suu = 7


        DrmTrsColor = ColorTranslator.ToOle(Color.White)
        初回登録 = False
        InitPlay = False
        Dim Ans As Long
        If CltureFlg Then
            Ans = MsgBox( _
                "Set the initial screen (drum)." & vbCrLf & _
                "Match the resolution of the drum data to the screen.", _
                MsgBoxStyle.Information, _
                "Initialization")
        Else
            Ans = MsgBox( _
                "初期画面(ドラム)を設定します。" & vbCrLf & _
                "ドラムデータの解像度を画面に合わせます。", _
                MsgBoxStyle.Information, _
                "初期設定")
        End If
        DrmSizeCHG = True
        S_rnd3.ShowDialog()
        画面変更 = False
        If CltureFlg Then
            Ans = MsgBox( _
                "Sets the drum rotation speed.", _
                MsgBoxStyle.Exclamation, _
                "Initialization")
        Else
            Ans = MsgBox( _
                "ドラム回転スピードを設定します。", _
                MsgBoxStyle.Exclamation, _
                "初期設定")
        End If
        DrmTstMode = 0
        SltDrmSp.ShowDialog()
        KanriWrite()

    End Sub
    ''' <summary>
    ''' Silent version of KanriInit that shows no dialog. It calls KanInit, applies the same size
    ''' rules as KanriDataInit, sets 初回登録 True and InitPlay False, and saves.
    ''' </summary>
    Sub KanriInit_x()                                      '管理データファイルの初期化
        KanInit()
        A_main.GAM_W = GetSystemMetrics(0)
        A_main.GAM_H = GetSystemMetrics(1)
        ' GAMEフォーム基本設定
        Dim DD3 As Single
        DD3 = A_main.GAM_H / A_main.GAM_W
        If DD3 < 0.7 Then
            A_main.DRM_W = Int(DD3 / 0.75 * (30 * A_main.GAM_W / 32) / 3)    '6/8=3/4=0.75
        Else
            A_main.DRM_W = Int((30 * A_main.GAM_W / 32) / 3)        '4答　
        End If
        Dim A5 As Integer
        Dim B5 As Integer
        ' For 1366x768, A5 = Int(341.5) = 341 and B5 = Int(307.2) = 307, so DRM_W = DRM_H = 307.
        A5 = Int(GAM_W / 4) '値　スロットの回転画面をモニターの4分の１にする
        B5 = Int(0.4 * GAM_H) '値　ドラムは３列あり半分にする
        If (A5 > B5) Then
            DRM_W = B5
        Else
            DRM_W = A5
        End If
        DRM_H = DRM_W
        Dim I As Integer
        For I = 0 To 7
            PFNM(I) = ""
        Next
        PFNM(0) = SllotDataFolder & "\d1.png"
        PFNM(1) = SllotDataFolder & "\d2.png"
        PFNM(2) = SllotDataFolder & "\d3.png"
        PFNM(3) = SllotDataFolder & "\d4.png"
        PFNM(4) = SllotDataFolder & "\d5.png"
        PFNM(5) = SllotDataFolder & "\d6.png"
        PFNM(6) = SllotDataFolder & "\d7.png"
        A_main.Drm_suu = 7


        DrmTrsColor = ColorTranslator.ToOle(Color.White)
        初回登録 = True
        InitPlay = False
        KanriWrite()

    End Sub
    '　環境ファイル関連終了ダミー部分
    '-------------------------------------------------------------------------------------------------------------------------
    Sub RndSetRead()                                      '環境設定ファイル読み込み
        ' Loads kakurnd1.dat: eight HONSUU, ATASUU and KAK_P1 triples by drum index, then ZENSUU,
        ' KAK_OUT1, KAK_OUT2, KAK_OUT3 and 残本数, the order RndSetWrite uses. On a read error it
        ' closes the file and shows a message. Values read before the error stay, and the rest
        ' keep their previous contents.
        Dim FP As Integer
        Dim I As Short
        Dim DAT_FILE As String
        DAT_FILE = SllotDataFolder & "\kakurnd1.dat"
        FP = FreeFile()
        FileClose(FP)
        FileOpen(FP, DAT_FILE, OpenMode.Input)
        On Error GoTo ER_RTN
        For I = 0 To 7
            Input(FP, HONSUU(I))
            Input(FP, ATASUU(I))
            Input(FP, KAK_P1(I))
        Next I
        Input(FP, ZENSUU)
        Input(FP, KAK_OUT1)
        Input(FP, KAK_OUT2)
        Input(FP, KAK_OUT3)
        Input(FP, 残本数)
        FileClose(FP)
        Exit Sub
ER_RTN:
        Dim Ans As Long
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox("Data is incorrect.(kakurnd1)", vbOKOnly + vbExclamation, "FileRead")
        Else
            Ans = MsgBox("データが不正です。(kakurnd1)", vbOKOnly + vbExclamation, "FileRead")
        End If

    End Sub ':環境設定読み込み
    Sub RndSetWrite()                                      '環境設定ファイル書き込み
        ' Writes 29 values (8 triples plus 5 totals), one per line, in the order RndSetRead
        ' expects. Output mode truncates the file first, so an error partway through leaves only
        ' the lines written before it.
        Dim FP As Integer
        Dim I As Short
        Dim DAT_FILE As String
        DAT_FILE = SllotDataFolder & "\kakurnd1.dat"
        FP = FreeFile()
        FileClose(FP)
        FileOpen(FP, DAT_FILE, OpenMode.Output)
        On Error GoTo ER_RTN
        For I = 0 To 7
            WriteLine(FP, HONSUU(I))
            WriteLine(FP, ATASUU(I))
            WriteLine(FP, KAK_P1(I))
        Next I
        WriteLine(FP, ZENSUU)
        WriteLine(FP, KAK_OUT1)
        WriteLine(FP, KAK_OUT2)
        WriteLine(FP, KAK_OUT3)
        WriteLine(FP, 残本数)
        FileClose(FP)
        Exit Sub
ER_RTN:
        Dim Ans As Long
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox("Data is incorrect.(kakurnd1)", vbOKOnly + vbExclamation, "FileWrite")
        Else
            Ans = MsgBox("データが不正です。(kakurnd1)", vbOKOnly + vbExclamation, "FileWrite")
        End If

    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Sub RndSetInit()                                      '確率設定の初期化
        ' Sets the probability defaults in memory only; RndSetWrite must be called to save them.
        Dim I As Integer
        For I = 0 To 7
            HONSUU(I) = 0
            ATASUU(I) = 0
            KAK_P1(I) = 0.0
        Next I
        ' The seven drum counts add up to 1+3+5+5+7+7+10 = 38, and each KAK_P1 below is its count
        ' divided by ZENSUU = 100, e.g. 10/100 = 0.1.
        HONSUU(0) = 1
        HONSUU(1) = 3
        HONSUU(2) = 5
        HONSUU(3) = 5
        HONSUU(4) = 7
        HONSUU(5) = 7
        HONSUU(6) = 10
        KAK_P1(0) = 0.01
        KAK_P1(1) = 0.03
        KAK_P1(2) = 0.05
        KAK_P1(3) = 0.05
        KAK_P1(4) = 0.07
        KAK_P1(5) = 0.07
        KAK_P1(6) = 0.1
        ' KAK_OUT1 = 62 equals 100 − 38, and KAK_OUT3 = 0.62 equals 62/100. ATASUU stays zero for
        ' every drum, and index 7 stays zero in all three arrays.
        ZENSUU = 100
        KAK_OUT1 = 62
        KAK_OUT2 = 0
        KAK_OUT3 = 0.62
        残本数 = 100
    End Sub
    '-------------------------------------------------------------------------------------------------------------------------
    Sub UsrRndRead()                                      '環境設定ファイル読み込み
        ' Loads kakurnd2.dat: eight KAK_P2 values, the five KakDft values and KaKuse1, in the
        ' order UsrRndWrite uses. Errors are reported the same way as in RndSetRead.
        Dim FP As Integer
        Dim I As Short
        Dim DAT_FILE As String
        DAT_FILE = SllotDataFolder & "\kakurnd2.dat"
        FP = FreeFile()
        FileClose(FP)
        FileOpen(FP, DAT_FILE, OpenMode.Input)
        On Error GoTo ER_RTN
        For I = 0 To 7
            Input(FP, KAK_P2(I))
        Next I
        Input(FP, KakDft1)
        Input(FP, KakDft2)
        Input(FP, KakDft3)
        Input(FP, KakDft4)
        Input(FP, KakDft5)
        Input(FP, KaKuse1)
        FileClose(FP)
        Exit Sub
ER_RTN:
        Dim Ans As Long
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox("Data is incorrect.(kakurnd2)", vbOKOnly + vbExclamation, "FileRead")
        Else
            Ans = MsgBox("データが不正です。(kakurnd2)", vbOKOnly + vbExclamation, "FileRead")
        End If

    End Sub ':環境設定読み込み
    ''' <summary>
    ''' Copies KAK_P1 into KAK_P2, so RndSetInit or RndSetRead has to run first for the copied
    ''' values to mean anything. It then zeroes the five KakDft values and clears KaKuse1, without
    ''' saving; UsrRndWrite saves the result.
    ''' </summary>
    Sub UsrRndInit()                                      '任意確率の初期化
        On Error GoTo ER_RTN
        Dim I As Integer
        For I = 0 To 7
            KAK_P2(I) = KAK_P1(I)
        Next I
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        Exit Sub
ER_RTN:
        Dim Ans As Long
        If CltureFlg Then
            Ans = MsgBox("Data is incorrect.(Arbitrary probability)", vbOKOnly + vbExclamation, "Arbitrary probability initialization")
        Else
            Ans = MsgBox("データが不正です。(任意確率)", vbOKOnly + vbExclamation, "任意確率初期化")
        End If

    End Sub
    Sub UsrRndWrite()                                      '環境設定ファイル書き込み
        ' Writes the 14 values that UsrRndRead reads back, one per line and in the same order.
        Dim FP As Integer
        Dim I As Short
        Dim DAT_FILE As String
        DAT_FILE = SllotDataFolder & "\kakurnd2.dat"
        FP = FreeFile()
        FileClose(FP)
        FileOpen(FP, DAT_FILE, OpenMode.Output)
        On Error GoTo ER_RTN


        For I = 0 To 7
            WriteLine(FP, KAK_P2(I))
        Next I
        WriteLine(FP, KakDft1)
        WriteLine(FP, KakDft2)
        WriteLine(FP, KakDft3)
        WriteLine(FP, KakDft4)
        WriteLine(FP, KakDft5)
        WriteLine(FP, KaKuse1)
        FileClose(FP)
        Exit Sub
ER_RTN:
        Dim Ans As Long
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox("Data is incorrect.(kakurnd2)", vbOKOnly + vbExclamation, "FileWrite")
        Else
            Ans = MsgBox("データが不正です。(kakurnd2)", vbOKOnly + vbExclamation, "FileWrite")
        End If

    End Sub
    ''' <summary>
    ''' Returns the colour of pixel (0,0) of the first drum image PFNM(0), the colour treated as
    ''' transparent. If that file does not exist it warns and returns the default Color value,
    ''' Color.Empty.
    ''' </summary>
    Function GetDrmTrs(ByVal D1 As String) As System.Drawing.Color '透過色を設定します。
        '透過にあたっては左上1Pixelを透過色として指定します。
        Dim Ans As Long
        If File.Exists(PFNM(0)) Then
        Else
            If CltureFlg Then
                Ans = MsgBox("Cannot confirm drum image!" & vbCrLf & _
                    "Check NO1 drum.", MsgBoxStyle.Exclamation, "ERROR")
            Else
                Ans = MsgBox("ドラムを確認できません!" & vbCrLf & _
                    "NO1ドラムを確認してください。", MsgBoxStyle.Exclamation, "ERROR")
            End If
            Exit Function
        End If
        Dim GAZO As Bitmap
        GAZO = LoadCopy(PFNM(0))
        GetDrmTrs = GAZO.GetPixel(0, 0)
        ' The bitmap is released as soon as the one pixel has been read; the returned Color is a
        ' structure, so it does not depend on the bitmap.
        GAZO.Dispose()
    End Function
    ''' <summary>
    ''' Samples pixel (1,1) of the background image D1, one pixel in from the corner. The image must
    ''' be at least 2 pixels wide and 2 high, because GetPixel rejects coordinates outside the
    ''' bitmap. A missing file gives a warning and Color.Empty.
    ''' </summary>
    Function GetFrmTrs(ByVal D1 As String) As System.Drawing.Color '透過色を設定します。
        '透過にあたっては左上1Pixelを透過色として指定します。
        Dim Ans As Long
        If File.Exists(D1) Then
        Else
            If CltureFlg Then
                Ans = MsgBox("Cannot see background image!" & vbCrLf & _
                    "Check the background image file.", MsgBoxStyle.Exclamation, "ERROR")
            Else
                Ans = MsgBox("背景画像を確認できません!" & vbCrLf & _
                    "背景画像ファイルを確認してください。", MsgBoxStyle.Exclamation, "ERROR")
            End If
            Exit Function
        End If
        Dim GAZO As Bitmap
        GAZO = LoadCopy(D1)
        GetFrmTrs = GAZO.GetPixel(1, 1)
        GAZO.Dispose()
    End Function

    ''' <summary>
    ''' Replaces kanri.dat with one quoted UserID line, the same format IdFlUpd writes. It returns
    ''' nothing, so a failure shows only through the message box.
    ''' </summary>
    Sub IdDataWrite()                                     'IDデータ保存
        Dim FP As Integer
        FP = FreeFile()

        Dim F1 As String
        Dim Ans As Long
        On Error GoTo ER_RTN

        F1 = SllotDataFolder & "\kanri.dat"
        FileClose(FP)
        FileOpen(FP, F1, OpenMode.Output)
        WriteLine(FP, UserID)
        FileClose(FP)
        Exit Sub
ER_RTN:
        FileClose(FP)
        If CltureFlg Then
            Ans = MsgBox( _
                "File write error.(skanri.dat)" & vbCrLf & _
                "Check disk and file attributes!", _
                MsgBoxStyle.Critical, _
                "Error")
        Else
            Ans = MsgBox( _
                "ファイル書こみエラーです。(skanri.dat)" & vbCrLf & _
                "ディスクやファイル属性を確認してください！", _
                MsgBoxStyle.Critical, _
                "Error")
        End If
        Exit Sub
    End Sub


End Module
