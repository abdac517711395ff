' Starts the Sllot application: it detects whether the UI is Japanese, builds the data-folder
' paths and asset table, and optionally wipes the data when Ctrl is held. On the first run it
' creates the data folders, and it refuses a second running copy. It then picks a font, reads the
' stored user ID and opens the main menu. The module-level fields are shared state that the
' helpers and other forms read after Main fills them.
Option Strict On
Imports System.IO
Imports System.Globalization

Module A_start
    Public CkPath(37) As String
    Public StartInitFlg As Boolean
    Public SllotDataFolder As String
    Public SllotSagyouFolder As String
    ''' <summary>
    ''' True means the current culture is not ja-JP, so every message box takes its English branch.
    ''' </summary>
    Public CltureFlg As Boolean '日本語かどうか
    Sub Main()
        Dim er01 As Boolean
        Dim Answer As Short
        Dim PrevCheck As Boolean


        FirstLoad = True
        ClutureGet() '日本語かどうか
        Get_WMI()
        er01 = SikiSet()

        ' The folder paths must be set before GamItemSet and LogFlname use them, or every asset
        ' path would start with an empty folder.
        SllotDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\sllotdata"
        SllotSagyouFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\sllotdata\sagyou"
        LogFlname = SllotDataFolder & "\sllotlog.dat"   'ログファイル

        'ゲーム用のファイルを格納
        GamItemSet()


        ' AndAlso checks for another instance only when Ctrl is held at launch, so data is never
        ' wiped while another copy is running.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control AndAlso Not PrevInstance() Then
            If CltureFlg = True Then
                Answer = CShort(MsgBox("Do you want to initialize data?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Confirmation"))
            Else
                Answer = CShort(MsgBox("データの初期化をしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認"))
            End If
            If Answer = MsgBoxResult.Yes Then
                Init_DelFileFolder()
            End If
        End If

        ' Dir on a directory returns its name when it exists, so a non-empty result means setup
        ' already ran; after Init_DelFileFolder removes the folder, this check leads straight into
        ' the first-run setup again.
        StartInitFlg = False   '初期設定フォームを表示したか
        'データファイルが作成されたているか
        If Dir(SllotDataFolder, FileAttribute.Directory) <> "" Then

        Else
            If CltureFlg = True Then
                Answer = CShort(MsgBox("Do you want to do the initial setup of Sllot?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Confirmation"))
            Else
                Answer = CShort(MsgBox("すろろっとの初期設定をしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "初回起動の確認"))
            End If
            If Answer = MsgBoxResult.Yes Then
                ' The parent folder is made before sagyou, because MkDir does not create missing
                ' parents.
                MkDir(SllotDataFolder)
                MkDir(SllotSagyouFolder)
                DevForm.ShowDialog()
                StartInitFlg = True
            Else
                If CltureFlg = True Then
                    Answer = CShort(MsgBox("Cannot be used without initial setup." & vbCrLf & "Terminates the process.", MsgBoxStyle.Information, "Confirmation"))
                Else
                    Answer = CShort(MsgBox("初期設定をしないとご利用できません。" & vbCrLf & "処理を終了します。", MsgBoxStyle.Information, "確認"))
                End If
                End
                ' End terminates the process immediately, so nothing after it runs.
                Return
            End If
        End If

        '前の起動がまだ生きていたら起動しない
        PrevCheck = PrevInstance()
        If PrevCheck = True Then
            If CltureFlg = True Then
                Answer = CShort(MsgBox("Sllot is already up and running.", MsgBoxStyle.Exclamation, "Dual activation restrictions"))
            Else
                Answer = CShort(MsgBox("すろろっとは既に起動しています。", MsgBoxStyle.Exclamation, "二重起動の制限"))
            End If
            End
            Return
        End If

        ' If neither font below is installed, DftFont keeps whatever value it had before this
        ' point.
        ConnectSet()

        'フォント名
        For Each fm As FontFamily In FontFamily.Families
            If fm.Name = "MS UI Gothic" Then
                DftFont = "MS UI Gothic"
                ' GoTo skips the Arial search, so MS UI Gothic wins whenever it is present.
                GoTo FontEnd
            End If
        Next

        For Each fm As FontFamily In FontFamily.Families
            If fm.Name = "Arial" Then
                DftFont = "Arial"
                Exit For
            End If
        Next
FontEnd:

        IDnum = True   'ID取得あり

        ' IDRead clears IDnum if kanri.dat cannot be read, which overrides the True set just
        ' above.
        IDRead()    'IDを取ってくる

        If FirstLoad = True Then
            er01 = UserIdCheck(UserID)
            If er01 = True Then
                IDnum = True   'ID取得あり
                er01 = UseStart(UserID)
                FirstLoad = False
                StartTM7 = Now
            Else
                If CltureFlg = True Then
                    Answer = CShort(MsgBox("Start with the trial version.", MsgBoxStyle.Information, "Operating environment"))
                Else
                    Answer = CShort(MsgBox("デモ版で起動します。", MsgBoxStyle.Information, "動作環境"))
                    UserID = "SampleID"
                    SlAddress = ""   '　管理サーバーへの接続をしない
                    er01 = IdFlUpd(UserID)
                End If
                ' Whichever way UserIdCheck goes, IDnum ends False here on the demo path.
                IDnum = False

            End If

            'ID取得云々の前に先にアプリ起動しちゃう
            Application.DoEvents()
            FirstLoad = False
        End If

        ' The menu is shown modally, so Main returns, and the program ends, only when it closes.
        Dim Sltmenu2 As New Sltmenu
        Sltmenu2.ShowDialog()


    End Sub

    ''' <summary>
    ''' The culture is formatted into "CurrentCulture: &lt;name&gt;" and its last five characters
    ''' are compared. For example, "en-US" gives "en-US", which is not ja-JP, so the flag becomes
    ''' True. The "xxxxx" prefix only pads the text so that Right always has five characters to
    ''' take.
    ''' </summary>
    Public Sub ClutureGet()
        CltureFlg = False
        Dim Culture As CultureInfo = CultureInfo.CurrentCulture
        Dim strCulture As String = String.Format("CurrentCulture: {0}", Culture)
        Dim strCulture2 As String = Right("xxxxx" & strCulture, 5)
        If strCulture2 = "ja-JP" Then
            '日本
        Else
            '外国
            CltureFlg = True   '文字英語
        End If
    End Sub


    ''' <summary>
    ''' Files are removed first, then the sagyou tree, then the data folder itself.
    ''' </summary>
    Sub Init_DelFileFolder()
        Dim ThisFolder As String

        'データーファイルの削除
        ' Dir and Kill find the data files on Windows and on Linux alike, where the paths keep their
        ' backslashes and every data file, those of sagyou too, is a name beside the folders.
        ThisFolder = SllotDataFolder & "\*"
        ' Kill raises an error when the pattern matches nothing, so a matching file is checked for
        ' first.
        If Dir(ThisFolder, FileAttribute.Normal) <> "" Then '初期状態は配置されていない
            Kill(ThisFolder)
        End If
        If Dir(SllotSagyouFolder, FileAttribute.Directory) <> "" Then Directory.Delete(SllotSagyouFolder, True)
        ThisFolder = SllotDataFolder
        If Dir(ThisFolder, FileAttribute.Directory) <> "" Then '初期状態は配置されていない
            Directory.Delete(ThisFolder, True)
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is unused. Slots 1–7 hold d images, 8–14 w images and 15–21 their _en forms, 22–27
    ''' hold Japanese/English pairs, 28 holds the work file in sagyou, 29–32 hold neko images and
    ''' 33–37 hold icons, which fills CkPath(37) exactly.
    ''' </summary>
    Sub GamItemSet()
        CkPath(1) = SllotDataFolder & "\d1.png"
        CkPath(2) = SllotDataFolder & "\d2.png"
        CkPath(3) = SllotDataFolder & "\d3.png"
        CkPath(4) = SllotDataFolder & "\d4.png"
        CkPath(5) = SllotDataFolder & "\d5.png"
        CkPath(6) = SllotDataFolder & "\d6.png"
        CkPath(7) = SllotDataFolder & "\d7.png"

        CkPath(8) = SllotDataFolder & "\w1.png"
        CkPath(9) = SllotDataFolder & "\w2.png"
        CkPath(10) = SllotDataFolder & "\w3.png"
        CkPath(11) = SllotDataFolder & "\w4.png"
        CkPath(12) = SllotDataFolder & "\w5.png"
        CkPath(13) = SllotDataFolder & "\w6.png"
        CkPath(14) = SllotDataFolder & "\w7.png"
        CkPath(15) = SllotDataFolder & "\w1_en.png"
        CkPath(16) = SllotDataFolder & "\w2_en.png"
        CkPath(17) = SllotDataFolder & "\w3_en.png"
        CkPath(18) = SllotDataFolder & "\w4_en.png"
        CkPath(19) = SllotDataFolder & "\w5_en.png"
        CkPath(20) = SllotDataFolder & "\w6_en.png"
        CkPath(21) = SllotDataFolder & "\w7_en.png"

        CkPath(22) = SllotDataFolder & "\backg.png"
        CkPath(23) = SllotDataFolder & "\backg_en.png"
        CkPath(24) = SllotDataFolder & "\failsl.png"
        CkPath(25) = SllotDataFolder & "\failsl_en.png"
        CkPath(26) = SllotDataFolder & "\failcl.png"
        CkPath(27) = SllotDataFolder & "\failcl_en.png"

        CkPath(28) = SllotSagyouFolder & "\trans7.png"  '作業用ファイル

        CkPath(29) = SllotDataFolder & "\neko1.png"
        CkPath(30) = SllotDataFolder & "\neko2.png"
        CkPath(31) = SllotDataFolder & "\neko3.png"
        CkPath(32) = SllotDataFolder & "\neko4.png"

        CkPath(33) = SllotDataFolder & "\go2.ico"
        CkPath(34) = SllotDataFolder & "\stop2.ico"
        CkPath(35) = SllotDataFolder & "\back2.ico"
        CkPath(36) = SllotDataFolder & "\wait2.ico"
        CkPath(37) = SllotDataFolder & "\slt7.ico"

    End Sub

    ''' <summary>
    ''' Reads the first field of kanri.dat into UserID. Any error jumps to L0, which reports it and
    ''' marks that no ID was obtained.
    ''' </summary>
    Sub IDRead()
        Dim FlNum As Integer
        Dim Answer As Short
        Dim FlName As String

        FlNum = FreeFile()
        On Error GoTo L0
        FlName = SllotDataFolder & "\kanri.dat"
        ' Closing a file number that is not open does nothing, so this only ensures the number is
        ' free before the open.
        FileClose(FlNum)
        FileOpen(FlNum, FlName, OpenMode.Input)
        Input(FlNum, UserID)
        FileClose(FlNum)
        Exit Sub
L0:
        If CltureFlg = True Then
            Answer = CShort(MsgBox("There is not enough management data!(kanrikanri.dat)", MsgBoxStyle.OkOnly, "File error"))
        Else
            Answer = CShort(MsgBox("管理データが足りません！(kanri.dat)", MsgBoxStyle.OkOnly, "ファイルエラー"))
        End If
        IDnum = False   'ID取得ナシ
        FileClose(FlNum)
    End Sub

    ''' <summary>
    ''' WriteLine stores UserID as a quoted field, which Input in IDRead reads back without the
    ''' quotes.
    ''' </summary>
    Sub IDWrite()
        Dim FlNum As Integer
        Dim Answer As Short
        Dim FlName As String

        FlNum = FreeFile()
        On Error GoTo L0
        FlName = SllotDataFolder & "\kanri.dat"
        FileClose(FlNum)
        FileOpen(FlNum, FlName, OpenMode.Output)
        WriteLine(FlNum, UserID)
        FileClose(FlNum)
        Exit Sub

L0:
        If CltureFlg = True Then
            Answer = CShort(MsgBox("Unable to create management data!", MsgBoxStyle.OkOnly, "File error"))
        Else
            Answer = CShort(MsgBox("管理データが作成できません！", MsgBoxStyle.OkOnly, "ファイルエラー"))
        End If
        IDnum = False   'ID取得ナシ
        FileClose(FlNum)
    End Sub


    ''' <summary>
    ''' Writes the demo ID and clears SlAddress before saving. On failure it reports the error the
    ''' same way IDWrite does.
    ''' </summary>
    Sub IDWriteInit()
        Dim FlNum As Integer
        Dim Answer As Short
        Dim FlName As String

        FlNum = FreeFile()
        UserID = "SampleID"
        SlAddress = ""   '　管理サーバーへの接続をしない
        On Error GoTo L0
        FlName = SllotDataFolder & "\kanri.dat"
        FileClose(FlNum)
        FileOpen(FlNum, FlName, OpenMode.Output)
        WriteLine(FlNum, UserID)
        FileClose(FlNum)
        Exit Sub

L0:
        If CltureFlg = True Then

            Answer = CShort(MsgBox("Unable to create management data!", MsgBoxStyle.OkOnly, "File error"))
        Else
            Answer = CShort(MsgBox("管理データが作成できません！", MsgBoxStyle.OkOnly, "ファイルエラー"))
        End If
        IDnum = False   'ID取得ナシ
        FileClose(FlNum)
    End Sub


    ''' <summary>
    ''' The result counts every process with this executable's name, the current one included. For
    ''' example, two copies give a length of 2, so the result is True.
    ''' </summary>
    Public Function PrevInstance() As Boolean
        '同じファイル名のプロセスの数を調べる
        Dim tProcessName As String
        Dim tOldW() As Process

        tProcessName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        tOldW = System.Diagnostics.Process.GetProcessesByName(tProcessName)
        If tOldW.Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Opens a URL in the browser. Where the OS is not Windows the URL goes to the desktop's opener,
    ''' xdg-open, since Mono's shell-execute of a URL does not reach it.
    ''' </summary>
    Public Sub UrlOpen(ByVal url As String)
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then
            Process.Start("xdg-open", url)
        Else
            Process.Start(url)
        End If
    End Sub
End Module
