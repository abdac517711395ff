' Startup module for the app: Main reads the culture, builds the data-folder paths and the CkPath
' image list, and then runs a fixed sequence. That sequence is an optional Ctrl-key data reset, a
' first-run setup if the data folder is absent, a duplicate-instance check, a font choice, reading
' the stored ID from kanri.dat and checking it, and finally the menu dialog. CltureFlg, set first
' by ClutureGet, picks English or Japanese text for every message box here. SllotDataFolder must
' be set before GamItemSet and the ID file routines, because they all build their paths from it.
Imports System.Globalization
Imports System.IO

Module A_start

    ''' <summary>
    ''' Set True only when the first-run setup in Main has just created the data folders and shown
    ''' DevForm.
    ''' </summary>
    Public StartInitFlg As Boolean     'スタート初回起動時処理

    ''' <summary>
    ''' Holds 33 paths in elements 1 to 33, filled by GamItemSet; element 0 is left unset.
    ''' </summary>
    Public CkPath(33) As String     '画面チェック用画像

    Public SllotDataFolder As String        '専用データフォルダ
    Public SllotSagyouFolder As String      '専用作業フォルダ

    ''' <summary>
    ''' True means English text; False means Japanese text. ClutureGet sets it before any message
    ''' box appears.
    ''' </summary>
    Public CltureFlg As Boolean         '国際化対応（英語）フラグ

    Sub Main()

        Dim ResFlg As Boolean
        Dim Res As Short
        Dim UtiFol As String
        Dim ff As FontFamily

        FirstLoad = True

        ClutureGet()                       '地域文化取得

        Get_WMI()                          'Windowsの情報を取得　※必須

        ResFlg = SikiSet()                 'パソコンID取得

        ' The data folder sits under the user's Documents folder, so each Windows user gets
        ' separate data.
        UtiFol = Environment.GetFolderPath _
            (Environment.SpecialFolder.MyDocuments)     'C:/Users/xxxx/Documents
        SllotDataFolder = UtiFol & "\sllotdata"
        SllotSagyouFolder = UtiFol & "\sllotdata\sagyou"

        LogFlname = SllotDataFolder & "\sllotlog.dat"     'ログファイル名

        ' Only builds path strings, so it can run before the folders exist.
        GamItemSet()

        ' The reset runs before the existence check below, so after a confirmed reset the folder
        ' is gone and the first-run setup prompt follows straight away.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then   'ctrlキーが押されていたら
            If CltureFlg = True Then
                Res = MsgBox("Do you want to initialize data?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Confirmation")
            Else
                Res = MsgBox("データの初期化をしますか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認")
            End If
            Select Case Res
                Case vbYes
                    Init_DelFileFolder()
                Case vbNo
            End Select
        End If

        '-----------------------------
        'SLLOTの存在チェック　有れば表示
        '-----------------------------

        StartInitFlg = False

        ' Dir returns an empty string when the folder does not exist, and that case takes the Else
        ' branch into first-run setup.
        If Dir(SllotDataFolder, FileAttribute.Directory) <> "" Then

        Else

            If CltureFlg = True Then
                Res = MsgBox("Do you want to do the initial setup of Sllot?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Confirmation")
            Else
                Res = MsgBox("すろろっとの初期設定をしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "初回起動の確認")
            End If

            Select Case Res
                Case vbYes
                    ' The data folder is created before its sagyou subfolder, because MkDir does
                    ' not create missing parent folders.
                    MkDir(SllotDataFolder)
                    MkDir(SllotSagyouFolder)
                    DevForm.ShowDialog()
                    StartInitFlg = True
                Case Else
                    If CltureFlg = True Then
                        Res = MsgBox("Cannot be used without initial setup." & vbCrLf _
                            & "Terminates the process.", MsgBoxStyle.Information, "Confirmation")
                    Else
                        Res = MsgBox("初期設定をしないとご利用できません。" & vbCrLf _
                            & "処理を終了します。", MsgBoxStyle.Information, "確認")
                    End If

                    End
            End Select
        End If

        '二重起動の確認

        If PrevInstance() = True Then
            If CltureFlg = True Then
                Res = MsgBox("Sllot is already up and running.", MsgBoxStyle.Exclamation, "Dual activation restrictions")
            Else
                Res = MsgBox("すろろっとは既に起動しています。", MsgBoxStyle.Exclamation, "二重起動の制限")
            End If
            End
        End If

        ConnectSet()

        ' MS UI Gothic is preferred; the GoTo skips the Arial search when it is found. If neither
        ' font is installed, DftFont keeps whatever value it already had.
        For Each ff In FontFamily.Families
            If ff.Name = "MS UI Gothic" Then
                DftFont = "MS UI Gothic"
                GoTo FontSet
            End If
        Next ff

        For Each ff In FontFamily.Families
            If ff.Name = "Arial" Then
                DftFont = "Arial"
                Exit For
            End If
        Next ff

FontSet:
        ' Set True just before IDRead, because IDRead sets it to False when kanri.dat cannot be
        ' read.
        IDnum = True     'ID参照モード

        IDRead()         'ID参照


        '----------------------------------------------
        '           起動時の処理　実際に起動するのは１回だけ
        '----------------------------------------------

        If FirstLoad = True Then
            ResFlg = UserIdCheck(UserID)   'IDチェック　主に期限切れチェック
            If ResFlg = True Then
                IDnum = True            '有効を意味する
                ResFlg = UseStart(UserID)        'UserIDチェック and チェックイン
                FirstLoad = False
            Else    'IDに問題がある時

                If CltureFlg = True Then
                    Res = MsgBox("Start with the trial version.", MsgBoxStyle.Information, "Operating environment")
                Else
                    Res = MsgBox("デモ版で起動します。", MsgBoxStyle.Information, "動作環境")
                    UserID = "SampleID"
                    SlAddress = ""
                    ResFlg = IdFlUpd(UserID)    'ID欄を最初の状態に戻す
                End If

                ' Reached after the trial-version message in either language, so the ID is marked
                ' not valid.
                IDnum = False

            End If

            Application.DoEvents()
            FirstLoad = False
        End If
        'メニュー表示---------------------------------------------

        Dim SoftFrom As New Sltmenu()
        SoftFrom.ShowDialog()

    End Sub

    ''' <summary>
    ''' Decides the language from the current culture name alone: only ja-JP keeps Japanese text.
    ''' </summary>
    Public Sub ClutureGet()        '地域文化取得　英語対応の可否

        Dim curCulture As String
        Dim SubCulture As String

        CltureFlg = False                  'デフォルトは日本語

        curCulture = String.Format("CurrentCulture: {0}", CultureInfo.CurrentCulture)     '地域と言語の情報
        ' The "xxxxx" padding makes Right safe for short names. For example, "CurrentCulture:
        ' ja-JP" gives "ja-JP", while "CurrentCulture: en-US" gives "en-US" and sets English. A
        ' neutral culture such as "ja" gives "re: ja", which also sets English.
        SubCulture = Right("xxxxx" + curCulture, 5)            '最後の５文字を取り出す

        If SubCulture = "ja-JP" Then
        Else
            CltureFlg = True
        End If

    End Sub

    ''' <summary>
    ''' Removes the whole data folder. Main calls it only after a confirmed Ctrl-key start.
    ''' </summary>
    Public Sub Init_DelFileFolder()

        'ｃｔｒｌキーを押しながら起動
        'SllotDataフォルダの中のすべてを消して、Dataフォルダを削除する。
        Dim SystemFolder As String

        SystemFolder = SllotDataFolder & "\"

        ' With a trailing backslash and the Normal attribute, Dir returns the first file name
        ' inside the folder, so top-level files are deleted only when there is at least one.
        If Dir(SystemFolder, FileAttribute.Normal) <> "" Then
            For Each cc As String In IO.Directory.GetFiles(SystemFolder, "*.*")
                File.Delete(cc)
            Next cc
        End If

        If Dir(SllotDataFolder, FileAttribute.Directory) <> "" Then
            ' The recursive delete removes the sagyou subfolder and anything left in it, together
            ' with the folder itself.
            IO.Directory.Delete(SllotDataFolder, True)
        End If

    End Sub

    ''' <summary>
    ''' Indexes 1 to 7 are dice images, 8 to 14 are word images, and 15 to 21 are their English
    ''' versions. Indexes 22 to 27 are background and failure images, each Japanese one followed by
    ''' its English one, and 29 to 33 are icons.
    ''' </summary>
    Public Sub GamItemSet()

        CkPath(1) = SllotDataFolder & "\d1.png"       'ダイス画像
        CkPath(2) = SllotDataFolder & "\d2.png"
        CkPath(3) = SllotDataFolder & "\d3.png"
        CkPath(4) = SllotDataFolder & "\d4.png"
        CkPath(5) = SllotDataFolder & "\d5.png"
        CkPath(6) = SllotDataFolder & "\d6.png"
        CkPath(7) = SllotDataFolder & "\d7.png"

        CkPath(8) = SllotDataFolder & "\w1.png"      '文字画像
        CkPath(9) = SllotDataFolder & "\w2.png"
        CkPath(10) = SllotDataFolder & "\w3.png"
        CkPath(11) = SllotDataFolder & "\w4.png"
        CkPath(12) = SllotDataFolder & "\w5.png"
        CkPath(13) = SllotDataFolder & "\w6.png"
        CkPath(14) = SllotDataFolder & "\w7.png"

        CkPath(15) = SllotDataFolder & "\w1_en.png"      '文字画像　英語
        CkPath(16) = SllotDataFolder & "\w2_en.png"
        CkPath(17) = SllotDataFolder & "\w3_en.png"
        CkPath(18) = SllotDataFolder & "\w4_en.png"
        CkPath(19) = SllotDataFolder & "\w5_en.png"
        CkPath(20) = SllotDataFolder & "\w6_en.png"
        CkPath(21) = SllotDataFolder & "\w7_en.png"

        CkPath(22) = SllotDataFolder & "\backg.png"    '背景
        CkPath(23) = SllotDataFolder & "\backg_en.png"    '背景　英語

        CkPath(24) = SllotDataFolder & "\failsl.png"     '失敗　スロット
        CkPath(25) = SllotDataFolder & "\failsl_en.png"     '失敗　スロット　英語
        CkPath(26) = SllotDataFolder & "\failcl.png"     '失敗　クリック
        CkPath(27) = SllotDataFolder & "\failcl_en.png"     '失敗　クリック　英語

        ' The only entry that points into the sagyou folder instead of the data folder.
        CkPath(28) = SllotSagyouFolder & "\trans7.png"

        CkPath(29) = SllotDataFolder & "\go2.ico"
        CkPath(30) = SllotDataFolder & "\stop2.ico"
        CkPath(31) = SllotDataFolder & "\back2.ico"
        CkPath(32) = SllotDataFolder & "\wait2.ico"
        CkPath(33) = SllotDataFolder & "\slt7.ico"

    End Sub

    ''' <summary>
    ''' Reads the first field of kanri.dat into UserID. On any error, such as a missing file, it
    ''' shows a message, sets IDnum to False and closes the file number.
    ''' </summary>
    Public Sub IDRead()                  'IDのテキスト読み込み    管理レベルを読み込む　最新に書き換える

        Dim u1 As Integer
        Dim u2 As Integer
        Dim kana As String
        Dim Res As Short

        Dim ResBool As Boolean

        Dim FNum As Integer = FreeFile()

        On Error GoTo Err

        kana = SllotDataFolder & "\kanri.dat"

        FileClose(FNum)
        ' FreeFile gives an unused number, and the FileClose before opening makes sure that number
        ' is not still held.
        FileOpen(FNum, kana, OpenMode.Input)

        ' Input reads one comma-delimited field and strips the quotes that WriteLine adds in
        ' IDWrite and IDWriteInit, so the round trip returns the plain ID.
        Input(FNum, UserID)          '作成者ID

        FileClose(FNum)     '必ず閉じる

        Exit Sub

Err:

        If CltureFlg = True Then
            Res = MsgBox("There is not enough management data!(kanri" & "kanri.dat)", MsgBoxStyle.OkOnly, "File error")
        Else
            Res = MsgBox("管理データが足りません！(kanri" & ".dat)", MsgBoxStyle.OkOnly, "ファイルエラー")
        End If

        IDnum = False                'IDエラー

        FileClose(FNum)
    End Sub

    ''' <summary>
    ''' Overwrites kanri.dat with the current UserID as a single quoted line, in the same format
    ''' that IDRead expects.
    ''' </summary>
    Public Sub IDWrite()                  'IDのテキスト書き込み
        Dim u1 As Integer
        Dim u2 As Integer
        Dim kana As String
        Dim Res As Short

        Dim ResBool As Boolean

        Dim FNum As Integer = FreeFile()
        On Error GoTo Err

        kana = SllotDataFolder & "\kanri.dat"

        FileClose(FNum)
        FileOpen(FNum, kana, OpenMode.Output)

        WriteLine(FNum, UserID)        '作成者ID

        FileClose(FNum)     '必ず閉じる

        Exit Sub

Err:

        If CltureFlg = True Then
            Res = MsgBox("Unable to create management data!", MsgBoxStyle.OkOnly, "File error")
        Else
            Res = MsgBox("管理データが作成できません！", MsgBoxStyle.OkOnly, "ファイルエラー")
        End If

        IDnum = False                'IDエラー

        FileClose(FNum)
    End Sub

    ''' <summary>
    ''' Resets UserID and SlAddress before the error handler is set, so the reset stays in memory
    ''' even when the file cannot be written.
    ''' </summary>
    Public Sub IDWriteInit()     'IDの初期化、　kanriファイルがない時に作成する

        Dim u1 As Integer
        Dim u2 As Integer
        Dim kana As String
        Dim Res As Short

        Dim FNum As Integer = FreeFile()

        UserID = "SampleID"
        SlAddress = ""

        On Error GoTo Err

        kana = SllotDataFolder & "\kanri.dat"

        FileClose(FNum)
        FileOpen(FNum, kana, OpenMode.Output)

        WriteLine(FNum, UserID)

        FileClose(FNum)     '必ず閉じる

        Exit Sub

Err:

        If CltureFlg = True Then
            Res = MsgBox("Unable to create management data!", MsgBoxStyle.OkOnly, "File error")
        Else
            Res = MsgBox("管理データが作成できません！", MsgBoxStyle.OkOnly, "ファイルエラー")
        End If

        IDnum = False                'IDエラー

        FileClose(FNum)
    End Sub

    ''' <summary>
    ''' GetProcessesByName includes the calling process, so a count above 1 means another process
    ''' with the same executable name is already running.
    ''' </summary>
    Public Function PrevInstance() As Boolean            'すろろっとの二重起動防止

        Dim ExeName As String
        Dim sample() As Process

        ExeName = Process.GetCurrentProcess.ProcessName

        sample = Process.GetProcessesByName(ExeName)

        If sample.Length > 1 Then
            Return True
        Else
            Return False
        End If

    End Function


End Module
