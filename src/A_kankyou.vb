''' <summary>
''' Loads, saves and resets the program's preference settings. The settings are shared variables,
''' stored as a set of text files named kankyou*.dat in SllotDataFolder. Each group has a KanReadX
''' sub that fills its variables with Input and a matching KanSetX sub that writes them back with
''' WriteLine in the same order, so each pair must change together. A read or write error shows a
''' message through ERLHYO_rw and then calls KanInit, which assigns defaults to every group and
''' rewrites all the files through the KanSetX subs. KanRead1 also checks a stored version number,
''' and on a mismatch it ends the program instead of resetting.
''' </summary>
Module A_kankyou

    ''' <summary>
    ''' Set while KanInit runs. A KanSetX failure during the reset calls KanInit again, and this
    ''' flag makes that nested call return at once instead of recursing.
    ''' </summary>
    Private KanInitRun As Boolean = False


    ''' <summary>
    ''' Reads the first settings group and validates the stored version. KLHYO tells the handler how
    ''' far reading got: 0 means some step failed before the version field, and 1 means the whole
    ''' record was read.
    ''' </summary>
    Public Sub KanRead1()

        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim KLHYO As Integer = 0
        Dim FN As String
        FN = SllotDataFolder & "\kankyou1.dat"
        FileClose(ndx)
        ' Opening a missing file for Input raises an error that jumps to ERLHYO with KLHYO still
        ' 0. A missing kankyou1.dat therefore takes the old-version branch below, not the reset
        ' branch.
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込

        Input(ndx, 停止時間)
        ' Fields are read in exactly the order KanSet1 writes them. Input parses the
        ' comma-delimited, quoted format that WriteLine produces, so reordering or inserting a
        ' field here without the same change in KanSet1 shifts every later value or raises a type
        ' error.
        Input(ndx, リーチ時間)
        Input(ndx, アタリ静止時間)
        Input(ndx, ハズレ静止時間)
        Input(ndx, WhyoTime)

        Input(ndx, ストップ使用)
        Input(ndx, 音使用)
        Input(ndx, マウス使用)

        Input(ndx, アタリ表示)
        Input(ndx, ハズレ表示)
        Input(ndx, 終了表示)
        Input(ndx, 本数表示)

        Input(ndx, StopHow)
        Input(ndx, 特殊リーチ)
        Input(ndx, リーチ確率)

        Input(ndx, StBack)

        Input(ndx, RollSyu)
        Input(ndx, WStrTime)

        KLHYO = 0
        ' SltVersion is the last field, so reaching this line means every earlier Input succeeded.
        Input(ndx, SltVersion)
        '手動で追加（バージョンのチェック）
        KLHYO = 1

        FileClose(ndx)
        '初期値の設定を行うことがあるので、バージョンチェックを最後に行う
        If SltVersion = 720 Then Exit Sub

' Entered both on a runtime error and by falling through after a version mismatch.
ERLHYO:
        Dim Yn As Integer
        FileClose(ndx)

        ' Either a read failure before the version field or a wrong version leads here. The user
        ' is told, InitEndFlg is set, Init_DelFileFolder is called, and End stops the program at
        ' once.
        If KLHYO = 0 Or SltVersion <> 720 Then
            If CltureFlg Then
                Yn = MsgBox("Data from a previous version exists." & ControlChars.CrLf & "The data will be reset. Please restart Sllot.", MsgBoxStyle.Exclamation, "Environment Error")
            Else
                Yn = MsgBox("旧バージョンのデータが存在します。" & ControlChars.CrLf & "データを初期化します。再度すろろっとを立ち上げてください。", MsgBoxStyle.Exclamation, "環境エラー")
            End If
            InitEndFlg = True
            Init_DelFileFolder()
            End
        End If

        ' Reached only when the version was read as 720 and a later step, such as closing the
        ' file, raised the error. The settings are then reset as for the other groups.
        ERLHYO_rw("READ-1")
        KanInit()
    End Sub


    ''' <summary>
    ''' Reads the six sound paths into SND_DATA at indices 0 to 5, the count KanSet3 writes. A short
    ''' or missing file causes a full reset through KanInit.
    ''' </summary>
    Public Sub KanRead3()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou3.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        For I As Short = 0 To 5
            Input(ndx, SND_DATA(I))
        Next I

        FileClose(ndx)
        Exit Sub

ERLHYO:
        ' Any error in the open or in any Input lands here. Variables already read keep their new
        ' values until KanInit overwrites every group with defaults.
        FileClose(ndx)

        ERLHYO_rw("READ-3")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads ten image paths into AtaGam at indices 0 to 9. An empty entry, such as index 7 after a
    ''' reset, is written as a quoted empty string and read back as empty.
    ''' </summary>
    Public Sub KanRead5()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou5.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        For I As Short = 0 To 9
            Input(ndx, AtaGam(I))
        Next I

        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-5")
        KanInit()
    End Sub
    ''' <summary>
    ''' Reads GamTrsLv, BackGamFNM, TopHyo, SlotFormName and BkSpGamUse. Each type must match what
    ''' KanSet7 wrote, or Input raises an error and a reset follows.
    ''' </summary>
    Public Sub KanRead7()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou7.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        Input(ndx, GamTrsLv)
        Input(ndx, BackGamFNM)
        Input(ndx, TopHyo)
        Input(ndx, SlotFormName)
        Input(ndx, BkSpGamUse)

        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-7")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads nine WakuCol values and then nine scalar settings. The loop bound 8 matches the
    ''' nine-entry write loop in KanSet9.
    ''' </summary>
    Public Sub KanRead9()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou9.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        For I As Short = 0 To 8
            Input(ndx, WakuCol(I))
        Next I

        Input(ndx, WakuInt1)
        Input(ndx, WakuInt2)
        Input(ndx, WakuInt3)
        Input(ndx, WakuW)
        Input(ndx, WakuUse)
        Input(ndx, StpFrsh)
        Input(ndx, DINT9)
        Input(ndx, ドラム枠色)
        Input(ndx, 停止枠色)

        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-9")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads SpKaku, then SpKakuRL, ten entries each, and finally ReachCut: 21 values in KanSetA's
    ''' order.
    ''' </summary>
    Public Sub KanReadA()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoua.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        For I As Short = 0 To 9
            Input(ndx, SpKaku(I))
        Next I
        For I As Short = 0 To 9
            Input(ndx, SpKakuRL(I))
        Next I
        Input(ndx, ReachCut)
        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-A")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads LogUse and LogLvNo, the smallest group.
    ''' </summary>
    Public Sub KanReadB()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoub.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        Input(ndx, LogUse)
        Input(ndx, LogLvNo)
        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-B")
        KanInit()
    End Sub
    ''' <summary>
    ''' Reads the drum and form size and placement group, including the *_ORG values that
    ''' Cal_AutoDrm computes during a reset.
    ''' </summary>
    Public Sub KanReadG()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoug.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        Input(ndx, DrmSizeA) 'ドラムサイズ自動調整
        Input(ndx, DrmSizeValue) 'ドラムサイズ
        Input(ndx, DrmPlaceX) 'ドラム配置X
        Input(ndx, DrmPlaceY) 'ドラム配置Y
        Input(ndx, FormSizeA) 'フォームサイズ自動調整
        Input(ndx, FormSizeX) 'フォームサイズX
        Input(ndx, FormSizeY) 'フォームサイズY
        Input(ndx, FormPlaceX) 'フォーム配置X
        Input(ndx, FormPlaceY) 'フォーム配置Y

        Input(ndx, DrmSZ_ORG) 'デフォルトドラムサイズ
        Input(ndx, DrmPX_ORG) 'デフォルトドラム配置X
        Input(ndx, DrmPY_ORG) 'デフォルトドラム配置Y

        Input(ndx, 標準位置初期化)

        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-G")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads the nine motion values that KanSetH writes. A missing or short file resets every
    ''' group, not only this one.
    ''' </summary>
    Public Sub KanReadH()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouh.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        Input(ndx, 回転間隔1)
        Input(ndx, 回転間隔2)
        Input(ndx, 回転間隔3)
        Input(ndx, 最高速度1)
        Input(ndx, 最高速度2)
        Input(ndx, 最高速度3)
        Input(ndx, 加速度)
        Input(ndx, 減速度)
        Input(ndx, 動作間隔)
        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-H")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads eleven values starting with RmtFlg. String fields such as RmtFontName and RmtEventName
    ''' round-trip through the quoting that WriteLine adds.
    ''' </summary>
    Public Sub KanReadJ()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouj.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込
        Input(ndx, RmtFlg)
        Input(ndx, RmtSize)
        Input(ndx, RmtFontName)
        Input(ndx, RmtFontSize)
        Input(ndx, RmtFontCol)
        Input(ndx, RmtFontItalic)
        Input(ndx, RmtFontBold)
        Input(ndx, RmtHyoTime)
        Input(ndx, Rmtlotaddress)
        Input(ndx, RmtGuestS)
        Input(ndx, RmtEventName)
        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)

        ERLHYO_rw("READ-J")
        KanInit()
    End Sub

    ''' <summary>
    ''' Reads the four BkSpGamFl paths, the four position and size values, a flag and the three
    ''' TrsCd components, in KanSetK's order.
    ''' </summary>
    Public Sub KanReadK()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouk.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Input)
        'ファイルからデータ読込

        Input(ndx, BkSpGamFl(0))
        Input(ndx, BkSpGamFl(1))
        Input(ndx, BkSpGamFl(2))
        Input(ndx, BkSpGamFl(3))

        Input(ndx, BkSpXX)
        Input(ndx, BkSpYY)
        Input(ndx, BkSpWW)
        Input(ndx, BkSpHH)
        Input(ndx, 拡張位置初期化)

        Input(ndx, TrsCd_R)
        Input(ndx, TrsCd_G)
        Input(ndx, TrsCd_B)

        FileClose(ndx)
        Exit Sub

ERLHYO:
        FileClose(ndx)
        ERLHYO_rw("READ-K")
        KanInit()
    End Sub


    ''' <summary>
    ''' Restores every settings group to defaults and saves each group right after assigning it. It
    ''' is the error path of every KanReadX and KanSetX sub. Because of the KanInitRun guard, a
    ''' nested call from a failing KanSetX returns immediately, so the reset goes on with the next
    ''' group instead of starting over.
    ''' </summary>
    Public Sub KanInit()

        If KanInitRun Then Exit Sub
        KanInitRun = True
        Dim Yn As Long
        ' The notice is shown only when StartInitFlg is set; otherwise the reset is silent.
        If StartInitFlg Then

            If CltureFlg Then
                Yn = MsgBox("Resets preferences to default values.", MsgBoxStyle.Information, "Initialization")
            Else
                Yn = MsgBox("環境設定を初期値に戻します。", MsgBoxStyle.Information, "初期設定")
            End If
        Else
            'きれいな起動のため
        End If

        '環境変数1
        停止時間 = 7
        リーチ時間 = 4
        アタリ静止時間 = 4
        ハズレ静止時間 = 3
        特殊リーチ = 50
        リーチ確率 = 30

        WhyoTime = 4

        ストップ使用 = True
        音使用 = True
        マウス使用 = True

        アタリ表示 = False
        ハズレ表示 = False
        終了表示 = False
        本数表示 = False

        StopHow = 0

        StBack = 0

        RollSyu = 3
        WStrTime = 3

        ' Storing 720 here and saving it through KanSet1 is what lets the next KanRead1 pass its
        ' version check.
        SltVersion = 720

        ' Each group is saved as soon as its values are set. A failure in one KanSetX only shows a
        ' message, because the guard turns its nested KanInit into a no-op.
        KanSet1()

        SND_DATA(0) = SllotDataFolder & "\start1.wav"
        SND_DATA(1) = SllotDataFolder & "\stop1.wav"
        SND_DATA(2) = SllotDataFolder & "\reach1.wav"
        SND_DATA(3) = SllotDataFolder & "\fail1.wav"
        SND_DATA(4) = SllotDataFolder & "\hit3.wav"
        SND_DATA(5) = SllotDataFolder & "\bighit1.wav"
        KanSet3()

        ' All ten entries are cleared first, so index 7, which nothing below assigns, is saved as
        ' an empty string.
        For I As Short = 0 To 9
            AtaGam(I) = ""
        Next I
        AtaGam(0) = SllotDataFolder & "\w1.png"
        AtaGam(1) = SllotDataFolder & "\w2.png"
        AtaGam(2) = SllotDataFolder & "\w3.png"
        AtaGam(3) = SllotDataFolder & "\w4.png"
        AtaGam(4) = SllotDataFolder & "\w5.png"
        AtaGam(5) = SllotDataFolder & "\w6.png"
        AtaGam(6) = SllotDataFolder & "\w7.png"
        If CltureFlg Then
            For I As Short = 0 To 6
                AtaGam(I) = CkPath(15 + I)
            Next I
            AtaGam(8) = SllotDataFolder & "\failcl_en.png"
            AtaGam(9) = SllotDataFolder & "\failsl_en.png"
        Else
            AtaGam(8) = SllotDataFolder & "\failcl.png"
            AtaGam(9) = SllotDataFolder & "\failsl.png"
        End If

        KanSet5()

        GamTrsLv = 0
        If CltureFlg Then
            BackGamFNM = SllotDataFolder & "\backg_en.png"
        Else
            BackGamFNM = SllotDataFolder & "\backg.png"
        End If

        TopHyo = True
        SlotFormName = "SLOT SCREEN"
        BkSpGamUse = False

        KanSet7()


        WakuUse = False
        WakuCol(0) = &H800000 '=8388608
        WakuCol(1) = &HA20000 '=10616832
        WakuCol(2) = &HFF0000
        WakuCol(3) = &HFF
        WakuCol(4) = &H804000 '=8404992
        WakuCol(5) = &H4080 '=16512
        WakuCol(6) = &HFF00
        WakuCol(7) = &HFFFF
        WakuCol(8) = &HFF
        WakuW = 16
        WakuInt1 = 20
        WakuInt2 = 10
        WakuInt3 = 5
        StpFrsh = False
        DINT9 = 10
        ドラム枠色 = &H8000
        停止枠色 = &HFF0000

        KanSet9()

        ' SpKaku and SpKakuRL get identical defaults. Each set of ten sums to 200: four 20s, two
        ' 10s and four 25s.
        SpKaku(0) = 20
        SpKaku(1) = 20
        SpKaku(2) = 20
        SpKaku(3) = 20
        SpKaku(4) = 10
        SpKaku(5) = 10
        SpKaku(6) = 25
        SpKaku(7) = 25
        SpKaku(8) = 25
        SpKaku(9) = 25

        SpKakuRL(0) = 20
        SpKakuRL(1) = 20
        SpKakuRL(2) = 20
        SpKakuRL(3) = 20
        SpKakuRL(4) = 10
        SpKakuRL(5) = 10
        SpKakuRL(6) = 25
        SpKakuRL(7) = 25
        SpKakuRL(8) = 25
        SpKakuRL(9) = 25
        ReachCut = 9

        KanSetA()

        LogUse = False
        LogLvNo = 0
        KanSetB()

        ' DrmSizeA is set first. Cal_AutoDrm then fills the drum size, the placement and the
        ' matching *_ORG values from GAM_W, GAM_H, DRM_W and DRM_H, and KanSetG saves them.
        DrmSizeA = True
        Cal_AutoDrm()

        FormSizeA = True
        ' The form defaults to GAM_W by GAM_H at the origin, the same full-screen size used for
        ' the BkSp area below.
        FormSizeX = GAM_W
        FormSizeY = GAM_H
        FormPlaceX = 0
        FormPlaceY = 0

        GamTrsLv = 0
        DrmGamTrs = False

        標準位置初期化 = False

        KanSetG()

        回転間隔1 = 15
        回転間隔2 = 16
        回転間隔3 = 17
        最高速度1 = 60
        最高速度2 = 72
        最高速度3 = 66
        加速度 = 2
        減速度 = 1
        動作間隔 = 30
        KanSetH()

        RmtFlg = False
        RmtSize = 1
        RmtFontName = "MS UI Gothic"
        RmtFontSize = 20
        RmtFontCol = 255
        RmtFontItalic = 0
        RmtFontBold = 0
        RmtHyoTime = 3
        Rmtlotaddress = ""
        RmtGuestS = 0
        RmtEventName = ""
        KanSetJ()

        BkSpGamUse = False
        BkSpGamFl(0) = SllotDataFolder & "\neko1.png"
        BkSpGamFl(1) = SllotDataFolder & "\neko2.png"
        BkSpGamFl(2) = SllotDataFolder & "\neko3.png"
        BkSpGamFl(3) = SllotDataFolder & "\neko4.png"
        BkSpXX = 0
        BkSpYY = 0
        BkSpWW = GAM_W
        BkSpHH = GAM_H
        TrsCd_R = 137
        TrsCd_G = 250
        TrsCd_B = 166
        拡張位置初期化 = True
        KanSetK()
        ' Cleared only here. The early Exit Sub at the top never reaches this line, so a nested
        ' call leaves the flag set for the outer call to clear.
        KanInitRun = False
    End Sub

    ''' <summary>
    ''' Derives the default drum layout from the screen size. The vertical offset depends on the
    ''' height-to-width ratio, the horizontal offset centres three drums of DRM_W each, and the size
    ''' is DRM_H. The results are copied into the *_ORG variables that KanSetG stores.
    ''' </summary>
    Public Sub Cal_AutoDrm()


        ' The / operator divides in floating point, so an 800 by 600 screen gives a ratio of 0.75,
        ' not 0.
        Dim DrmSz As Double = GAM_H / GAM_W
        '全体の縦/横比率 全体サイズからドラムのサイズ配置を推定する
        If DrmSz < 0.7 Then DrmPlaceY = GAM_H / 5.4
        ' The three tests cover every ratio without overlap: below 0.7, from 0.7 up to 0.775, and
        ' 0.775 or more. For 800 by 600, the ratio 0.75 falls in the middle band, giving 600 /
        ' 5.3, about 113.2, before conversion to DrmPlaceY's type.
        If 0.7 <= DrmSz And DrmSz < 0.775 Then DrmPlaceY = GAM_H / 5.3
        If 0.775 <= DrmSz Then DrmPlaceY = GAM_H / 5

        Dim DW As Long = DRM_W * 3
        ' Centres the row of three drums. With GAM_W 800 and DRM_W 200 the offset is (800 - 600) /
        ' 2 = 100, and a row wider than the screen gives a negative offset.
        DrmPlaceX = (GAM_W - DRM_W * 3) / 2
        DrmSizeValue = DRM_H
        DrmPX_ORG = DrmPlaceX
        DrmPY_ORG = DrmPlaceY
        DrmSZ_ORG = DrmSizeValue

    End Sub

    ''' <summary>
    ''' Writes the first group with WriteLine, one value per line, with strings quoted and booleans
    ''' in #TRUE# or #FALSE# form. It finishes with SltVersion, so KanRead1 reads the version last.
    ''' Output mode replaces any existing file.
    ''' </summary>
    Public Sub KanSet1()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou1.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        WriteLine(ndx, 停止時間)
        WriteLine(ndx, リーチ時間)
        WriteLine(ndx, アタリ静止時間)
        WriteLine(ndx, ハズレ静止時間)
        WriteLine(ndx, WhyoTime)

        WriteLine(ndx, ストップ使用)
        WriteLine(ndx, 音使用)
        WriteLine(ndx, マウス使用)

        WriteLine(ndx, アタリ表示)
        WriteLine(ndx, ハズレ表示)
        WriteLine(ndx, 終了表示)
        WriteLine(ndx, 本数表示)

        WriteLine(ndx, StopHow)
        WriteLine(ndx, 特殊リーチ)
        WriteLine(ndx, リーチ確率)

        WriteLine(ndx, StBack)

        WriteLine(ndx, RollSyu)
        WriteLine(ndx, WStrTime)

        WriteLine(ndx, SltVersion)

        FileClose(ndx)
        Exit Sub
ERLHYO:
        ' The message names the group. KanInit then resets everything, except when KanInit itself
        ' called this sub, in which case the nested reset returns at once.
        ERLHYO_rw("WRITE-1")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Writes the six SND_DATA entries that KanRead3 expects.
    ''' </summary>
    Public Sub KanSet3()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou3.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        For I As Short = 0 To 5
            WriteLine(ndx, SND_DATA(I))
        Next I

        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-3")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Writes all ten AtaGam entries, including empty ones, so the file holds the ten values
    ''' KanRead5 reads.
    ''' </summary>
    Public Sub KanSet5()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou5.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        For I As Short = 0 To 9
            WriteLine(ndx, AtaGam(I))
        Next I

        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-5")
        FileClose(ndx)
        KanInit()
    End Sub
    ''' <summary>
    ''' Writes the five values of KanRead7 in the same order. Each value's type decides how
    ''' WriteLine formats it.
    ''' </summary>
    Public Sub KanSet7()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou7.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        WriteLine(ndx, GamTrsLv)
        WriteLine(ndx, BackGamFNM)
        WriteLine(ndx, TopHyo)
        WriteLine(ndx, SlotFormName)
        WriteLine(ndx, BkSpGamUse)

        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-7")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Writes the nine WakuCol values and then the nine remaining settings, matching KanRead9 field
    ''' for field.
    ''' </summary>
    Public Sub KanSet9()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyou9.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        For I As Integer = 0 To 8
            WriteLine(ndx, WakuCol(I))
        Next I

        WriteLine(ndx, WakuInt1)
        WriteLine(ndx, WakuInt2)
        WriteLine(ndx, WakuInt3)
        WriteLine(ndx, WakuW)
        WriteLine(ndx, WakuUse)
        WriteLine(ndx, StpFrsh)
        WriteLine(ndx, DINT9)
        WriteLine(ndx, ドラム枠色)
        WriteLine(ndx, 停止枠色)


        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-9")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Writes SpKaku, then SpKakuRL, then ReachCut, the 21 values KanReadA reads.
    ''' </summary>
    Public Sub KanSetA()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoua.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        For I As Short = 0 To 9
            WriteLine(ndx, SpKaku(I))
        Next I
        For I As Short = 0 To 9
            WriteLine(ndx, SpKakuRL(I))
        Next I
        WriteLine(ndx, ReachCut)

        FileClose(ndx)
        Exit Sub
ERLHYO:

        ERLHYO_rw("WRITE-A")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Writes LogUse and LogLvNo.
    ''' </summary>
    Public Sub KanSetB()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoub.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込
        WriteLine(ndx, LogUse)
        WriteLine(ndx, LogLvNo)

        FileClose(ndx)
        Exit Sub
ERLHYO:

        ERLHYO_rw("WRITE-B")
        FileClose(ndx)
        KanInit()
    End Sub
    ''' <summary>
    ''' Writes the current layout and the *_ORG defaults together, so both survive into the next
    ''' KanReadG.
    ''' </summary>
    Public Sub KanSetG()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyoug.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込
        WriteLine(ndx, DrmSizeA) 'ドラムサイズ自動調整
        WriteLine(ndx, DrmSizeValue) 'ドラムサイズ
        WriteLine(ndx, DrmPlaceX) 'ドラム配置X
        WriteLine(ndx, DrmPlaceY) 'ドラム配置Y
        WriteLine(ndx, FormSizeA) 'フォームサイズ自動調整
        WriteLine(ndx, FormSizeX) 'フォームサイズX
        WriteLine(ndx, FormSizeY) 'フォームサイズY
        WriteLine(ndx, FormPlaceX) 'フォーム配置X
        WriteLine(ndx, FormPlaceY) 'フォーム配置Y

        WriteLine(ndx, DrmSZ_ORG) 'デフォルトドラムサイズ
        WriteLine(ndx, DrmPX_ORG) 'デフォルトドラム配置X
        WriteLine(ndx, DrmPY_ORG) 'デフォルトドラム配置Y

        WriteLine(ndx, 標準位置初期化)
        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-G")
        FileClose(ndx)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the nine motion values in the order KanReadH reads them.
    ''' </summary>
    Public Sub KanSetH()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouh.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込
        WriteLine(ndx, 回転間隔1)
        WriteLine(ndx, 回転間隔2)
        WriteLine(ndx, 回転間隔3)
        WriteLine(ndx, 最高速度1)
        WriteLine(ndx, 最高速度2)
        WriteLine(ndx, 最高速度3)
        WriteLine(ndx, 加速度)
        WriteLine(ndx, 減速度)
        WriteLine(ndx, 動作間隔)
        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-H")
        FileClose(ndx)
        KanInit()

    End Sub
    ''' <summary>
    ''' Writes the eleven values that KanReadJ reads, with strings quoted so that commas or spaces
    ''' inside them survive.
    ''' </summary>
    Public Sub KanSetJ()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouj.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込
        WriteLine(ndx, RmtFlg)
        WriteLine(ndx, RmtSize)
        WriteLine(ndx, RmtFontName)
        WriteLine(ndx, RmtFontSize)
        WriteLine(ndx, RmtFontCol)
        WriteLine(ndx, RmtFontItalic)
        WriteLine(ndx, RmtFontBold)
        WriteLine(ndx, RmtHyoTime)
        WriteLine(ndx, Rmtlotaddress)
        WriteLine(ndx, RmtGuestS)
        WriteLine(ndx, RmtEventName)
        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-J")
        FileClose(ndx)
        KanInit()

    End Sub

    ''' <summary>
    ''' Writes the four BkSpGamFl paths, the area, the flag and the TrsCd components in KanReadK's
    ''' order.
    ''' </summary>
    Public Sub KanSetK()
        Dim ndx As Integer = FreeFile()
        On Error GoTo ERLHYO

        Dim FN As String
        FN = SllotDataFolder & "\kankyouk.dat"
        FileClose(ndx)
        FileOpen(ndx, FN, OpenMode.Output)
        'ファイル書込

        WriteLine(ndx, BkSpGamFl(0))
        WriteLine(ndx, BkSpGamFl(1))
        WriteLine(ndx, BkSpGamFl(2))
        WriteLine(ndx, BkSpGamFl(3))
        WriteLine(ndx, BkSpXX)
        WriteLine(ndx, BkSpYY)
        WriteLine(ndx, BkSpWW)
        WriteLine(ndx, BkSpHH)
        WriteLine(ndx, 拡張位置初期化)
        WriteLine(ndx, TrsCd_R)
        WriteLine(ndx, TrsCd_G)
        WriteLine(ndx, TrsCd_B)

        FileClose(ndx)
        Exit Sub
ERLHYO:
        ERLHYO_rw("WRITE-K")
        FileClose(ndx)
        KanInit()
    End Sub

    ''' <summary>
    ''' Only shows the error, in English when CltureFlg is set and in Japanese otherwise. The d1
    ''' argument names the operation and group, such as READ-3 or WRITE-K. The caller performs the
    ''' reset afterwards, and the result held in Yn is not used.
    ''' </summary>
    Private Sub ERLHYO_rw(d1 As String)
        Dim Yn As Short
        If CltureFlg Then
            Yn = MsgBox("Incorrect preferences data!(" & d1 & ")" & ControlChars.CrLf & "Restore to factory defaults.", MsgBoxStyle.Critical, "ERROR")
        Else
            Yn = MsgBox("環境設定データが不正です!(" & d1 & ")" & ControlChars.CrLf & "出荷時に戻します。", MsgBoxStyle.Critical, "ERR-環境設定")
        End If
    End Sub

End Module
