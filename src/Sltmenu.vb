''' <summary>
''' Main menu form: at load it applies the language, reads the stored management data, seeds factory
''' defaults when asked, and then sends each menu item to a modal dialog, the game screen or an
''' online page. Most menu handlers stop the clock timer TM1 and clear TopMost before opening a
''' dialog. When the menu regains focus, the Activated handler turns TM1 back on, and each tick then
''' restores TopMost if the shared flag TopHyo asks for it. CltureFlg picks English text; when it is
''' False the designer's Japanese text is kept. Loading stops the whole program when no network is
''' available.
''' </summary>
Public Class Sltmenu
    ''' <summary>
    ''' Activated fires on first display and again whenever a modal dialog closes and focus returns,
    ''' so re-enabling TM1 here undoes the disable done by each menu handler. The trial-mode label
    ''' LB5 is shown only while IDnum is False.
    ''' </summary>
    Private Sub Sltmenu_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TM1.Enabled = True
        If IDnum Then
            LB5.Visible = False   ''登録済の場合は表示されない
        Else
            LB5.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The user end-of-use call is made only when IDnum is set, matching the condition that hides
    ''' the trial-mode label.
    ''' </summary>
    Private Sub Sltmenu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()    'メニュー画面を閉じるときは現在のフォームを削除
        If IDnum Then
            Dim BL1 As Boolean = UseEnd(UserID)   'ユーザーの利用終了処理
        End If
    End Sub

    ''' <summary>
    ''' Load order matters: language text first, then OS level and volume, then the five management
    ''' reads in sequence, then factory defaults, then first-install setup or the resolution check,
    ''' and last the network check.
    ''' </summary>
    Private Sub Sltmenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim BL1 As Boolean
        ''言語表示
        Clture_hyo()  ''言語表示

        Me.DoubleBuffered = True            'ダブルバッファリング

        ' OS_Level starts at 5 and becomes 1 only when OSFullName contains "Windows XP". InStr is
        ' 1-based and returns 0 when the text is absent, so "Microsoft Windows 10 Pro" keeps 5.
        OS_Level = 5            'OSレベル
        Dim NMM As String = "WMI read-1"
        Dim STR1 As String = My.Computer.Info.OSFullName

        If InStr(STR1, "Windows XP") > 0 Then
            OS_Level = 1
        End If

        ''音量調節
        NMM = "VOLUME setting-2"
        BL1 = VolSet()  ''音量設定

        DrmSizeCHG = False      ''ドラム画像サイズ変更要求フラグOFF

        ' "hh" is the 12-hour hour, so at 14:05:09 the label reads <02:05:09>. The same format is
        ' used by every TM1 tick.
        LBTM.Text = ("<" & Format(Date.Now, "hh:mm:ss") & ">")

        KanriRead()     ''管理データＲＥＡＤ

        NMM = "Management data READ - 1"
        KanRead1()      ''「管理登録DB」READ(1)    

        KanRead7()      ''「管理登録DB」READ(7)
        NMM = "Management data READ - 2(7)"
        KanReadG()      ''「管理登録DB」READ(ｽｸﾘｰﾝ)
        NMM = "Management data READ - 3(G)"
        KanReadK()      ''「管理登録DB」READ(カスタムスロット）
        NMM = "Management data READ - 4(K)"

        ''初期表示
        If InitPlay Then   '初期設定要求あり

            Dim MSG1 As Long
            If CltureFlg Then
                MSG1 = MsgBox("Set the lottery data to factory defaults.", vbOKOnly + vbInformation, "Initialization")
            Else
                MSG1 = MsgBox("抽選データを出荷時設定にします。", vbOKOnly + vbInformation, "初期設定")
            End If

            ' Factory-default sequence: each Init fills its data before the matching Write stores
            ' it. The order is lottery random data, user lottery data, management data, then
            ' sample ID data.
            NMM = "Default setting (Lottery data write)"
            RndSetInit()        ''抽選用乱数データ初期化-1
            RndSetWrite()       ''抽選用乱数データ書き込み-1
            UsrRndInit()        ''ユーザー抽選データ書込み
            UsrRndWrite()       ''ユーザー抽選データ書込み
            ' InitPlay is cleared before KanriDataInit and KanriWrite run, so both see it as
            ' False.
            InitPlay = False
            KanriDataInit()     ''「管理登録DB」初期登録DATA
            NMM = "Default setting (Lottery data write)"
            KanriWrite()        ''「管理登録DB」書込

            IdDataInit()        ''ID登録DB初期登録DATA
            NMM = "Default setting SampleID"
            IdDataWrite()

        End If
        ' When 初回登録 is set, the user is told and KanriInit performs the setup. Otherwise
        ' GamenHWChek runs, the same routine the clock label's right-click uses, after which GAM_W
        ' and GAM_H are reported.
        If 初回登録 Then

            Dim STR3 As String
            Dim STR2 As String
            Dim MSG1 As Long
            If CltureFlg Then
                STR3 = "<< Installation / Initial Setup Request >>"
                STR2 = "Match the software settings to the computer environment."
                MSG1 = MsgBox(STR3 & vbCrLf & STR2, vbOKOnly + vbInformation, "Initialization")
            Else

                STR3 = "<< インストール / 初期設定要求 >>"
                STR2 = "パソコンの環境にソフトウェアの設定を合わせます。"
                MSG1 = MsgBox(STR3 & vbCrLf & STR2, vbOKOnly + vbInformation, "初期設定")
            End If

            KanriInit()     ''管理データ　初期設定

        Else
            GamenHWChek()   '画面解像度取得＆設定
        End If

        ' The Then branch is empty, so only the no-network case acts. End stops the process at
        ' once without raising FormClosed, so the end-of-use call in that handler does not run.
        If My.Computer.Network.IsAvailable Then
        Else
            Dim MSG1 As Long
            If CltureFlg Then
                MSG1 = MsgBox("No network connection.", vbOKOnly + vbExclamation, "Usage environment issues")
            Else

                MSG1 = MsgBox("ネットワークに接続していません。", vbOKOnly + vbExclamation, "使用環境の問題")
            End If

            End
        End If

        ' Pending window messages are processed before the form is first shown.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Only the English case assigns text; with CltureFlg False every caption keeps its designer
    ''' value.
    ''' </summary>
    Private Sub Clture_hyo()
        If CltureFlg Then
            Me.Text = "SLLOT"
            LB1.Text = "Slot-type lottery software"
            LB3.Text = "SLLOT"

            MB00.Text = "Game"
            MN001.Text = "Play"
            MN002.Text = "Electoral situation"
            MN003.Text = "New game"
            MN004.Text = "Exit"

            MB01.Text = "Setting1"
            MN101.Text = "Number of lottery"
            MN102.Text = "Probability"
            MMB01.Text = "Drum Image"
            MN106.Text = "Operation"
            MN108.Text = "Sound"

            MB02.Text = "Setting2"
            MN202.Text = "Winning image"
            MN211.Text = "Size/Position"
            MN218.Text = "Background"
            MN206.Text = "Effect"
            MN210.Text = "Speed"
            MN220.Text = "Remote"

            MB03.Text = "Tools"
            MN301.Text = "Log"
            MN302.Text = "Simulation"
            MN306.Text = "Initialization"

            MB04.Text = "Help"
            MN401.Text = "Help Doc"
            MN402.Text = "About"
            MN413.Text = "Support/Privacy Policy"
            MN414.Text = "Release Notes"
            MN403.Text = "ID Registration"
            LB5.Text = "Trial mode"
        End If
    End Sub
    ''' <summary>
    ''' The tick can only set TopMost to True, never back to False. Handlers disable TM1 while their
    ''' dialog is open, so TopMost stays False until Activated restarts the timer.
    ''' </summary>
    Private Sub TM1_Tick(sender As Object, e As EventArgs) Handles TM1.Tick

        If TopMost = False Then
            If TopHyo Then
                TopMost = True
            End If
        End If

        LBTM.Text = ("<" & Format(Date.Now, "hh:mm:ss") & ">")
    End Sub

    ''' <summary>
    ''' Dialog handler pattern: the timer is stopped first so a tick cannot set TopMost back to True
    ''' while the modal dialog is open.
    ''' </summary>
    Private Sub MN102_Click(sender As Object, e As EventArgs) Handles MN102.Click
        TM1.Enabled = False
        TopMost = False
        S_rnd2.ShowDialog()
    End Sub

    Private Sub MMB01_Click(sender As Object, e As EventArgs) Handles MMB01.Click
        TM1.Enabled = False
        TopMost = False
        S_rnd3.ShowDialog()
    End Sub

    Private Sub MN106_Click(sender As Object, e As EventArgs) Handles MN106.Click
        TM1.Enabled = False
        TopMost = False
        S_rnd4.ShowDialog()
    End Sub

    Private Sub MN108_Click(sender As Object, e As EventArgs) Handles MN108.Click
        TM1.Enabled = False
        TopMost = False
        S_rnd6.ShowDialog()
    End Sub

    Private Sub MN101_Click(sender As Object, e As EventArgs) Handles MN101.Click
        TM1.Enabled = False
        TopMost = False
        S_rnd1.ShowDialog()
    End Sub

    Private Sub MN402_Click(sender As Object, e As EventArgs) Handles MN402.Click
        TM1.Enabled = False
        TopMost = False
        S_ver.ShowDialog()
    End Sub

    Private Sub MN202_Click(sender As Object, e As EventArgs) Handles MN202.Click
        TM1.Enabled = False
        TopMost = False
        S_sp2.ShowDialog()

    End Sub
    Private Sub MN204_Click(sender As Object, e As EventArgs)
        TM1.Enabled = False
        TopMost = False
        S_sp4.ShowDialog()
    End Sub

    Private Sub MN206_Click(sender As Object, e As EventArgs) Handles MN206.Click
        TM1.Enabled = False
        TopMost = False
        S_sp6.ShowDialog()
    End Sub
    Private Sub MN207_Click(sender As Object, e As EventArgs)
        TM1.Enabled = False
        TopMost = False
        S_sp7.ShowDialog()
    End Sub
    Private Sub MN003_Click(sender As Object, e As EventArgs) Handles MN003.Click
        TM1.Enabled = False
        TopMost = False
        Evset03.ShowDialog()

    End Sub
    ''' <summary>
    ''' AtahyoFlg is True on this path and set False in MN001 before the game starts.
    ''' </summary>
    Private Sub MN002_Click(sender As Object, e As EventArgs) Handles MN002.Click
        TM1.Enabled = False
        AtahyoFlg = True
        TopMost = False
        Ata_hyo.ShowDialog()
    End Sub
    ''' <summary>
    ''' Exits the same way as the network check, so FormClosed is not raised.
    ''' </summary>
    Private Sub MN004_Click(sender As Object, e As EventArgs) Handles MN004.Click
        End
    End Sub
    Private Sub MN301_Click(sender As Object, e As EventArgs) Handles MN301.Click
        TM1.Enabled = False
        TopMost = False
        S_tr1.ShowDialog()
    End Sub
    Private Sub MN302_Click(sender As Object, e As EventArgs) Handles MN302.Click
        TM1.Enabled = False
        TopMost = False
        Str2.ShowDialog()
    End Sub
    Private Sub MN401_Click(sender As Object, e As EventArgs) Handles MN401.Click
        TM1.Enabled = False
        TopMost = False
        Dim MN2 As String
        ' CltureFlg chooses the English or the Japanese help document.
        If CltureFlg Then
            MN2 = "https://dbot.valrenex.example/doc/sllotc_en.pdf"
        Else
            MN2 = "https://dbot.valrenex.example/doc/sllotc2.pdf"
        End If

        ' Only a failure of UrlOpen reaches L1. It shows the help-not-found message, and
        ' Resume L0 then leaves the sub.
        On Error GoTo L1
        Dim PDFNAME As String = MN2
        Call UrlOpen(MN2)


L0:
        Exit Sub


L1:
        Dim MSG1 As Long
        If CltureFlg Then
            MSG1 = MsgBox("Help file not found!", vbOKOnly + vbExclamation, "Error")
        Else
            MSG1 = MsgBox("ヘルプファイルが見つかりません！", vbOKOnly + vbExclamation, "エラー")

        End If
        Resume L0  ''エラー処理終了

    End Sub
    ''' <summary>
    ''' Two guards come first. With BkSpGamUse True, 拡張位置初期化 blocks play; with it False, 標準位置初期化
    ''' blocks play. For example, an extended background with a cleared position shows the first
    ''' note and returns before TM1 or the window state is touched.
    ''' </summary>
    Private Sub MN001_Click(sender As Object, e As EventArgs) Handles MN001.Click
        Dim MN2 As Long
        If BkSpGamUse And 拡張位置初期化 Then
            If CltureFlg Then
                MN2 = MsgBox("You need to re-register the size and position of the extended background.", vbOKOnly + vbInformation, "Note")
            Else
                MN2 = MsgBox("拡張背景のサイズ・位置の再登録が必要です。", vbOKOnly + vbInformation, "注意")
            End If

            Exit Sub

        ElseIf Not BkSpGamUse And 標準位置初期化 Then
            If CltureFlg Then
                MN2 = MsgBox("You need to re-register the size and position of the default background.", vbOKOnly + vbInformation, "Note")
            Else
                MN2 = MsgBox("標準背景のサイズ・位置の再登録が必要です。", vbOKOnly + vbInformation, "注意")
            End If

            Exit Sub
        End If

        AtahyoFlg = False   'バッチではない
        Call IDRead()           '他のPCにログインしている場合不可
        TM1.Enabled = False
        TopMost = False         'Falseは本来背面にある
        ' The menu is hidden while the game dialog runs. Me.Show afterwards reactivates the form,
        ' which raises Activated and restarts TM1.
        Me.Hide()               'ゲームへ移行する時は一旦メニューを隠す

        If BkSpGamUse Then      ''スペース部分の背景に画像がセットされている場合

            ' SltBfrm is opened modeless before the game dialog so it sits behind it. Nothing here
            ' hides it again after Sltmain returns.
            SltBfrm.Show()      ''スペース部分の背景用のフォームを表示 非表示設定が無いため
        End If

        Sltmain.ShowDialog()    'ゲーム画面

        Me.Show()               'メニューを再表示
    End Sub

    Private Sub MN210_Click(sender As Object, e As EventArgs) Handles MN210.Click
        TM1.Enabled = False
        TopMost = False
        S_spa.ShowDialog()

    End Sub

    ''' <summary>
    ''' Only a right-click does anything. On Yes the resolution routine reruns and the resulting
    ''' GAM_W×GAM_H, such as "1920×1080", is shown; on No nothing changes.
    ''' </summary>
    Private Sub LBTM_MouseDown(sender As Object, e As MouseEventArgs) Handles LBTM.MouseDown
        If e.Button = MouseButtons.Right Then

            Dim r As Long
            If CltureFlg Then
                r = MsgBox("Do you want to adjust the screen resolution to any desired resolution?", _
                     vbYesNo + vbInformation, "Confirmation")
            Else

                r = MsgBox("画面解像度を任意に合わせますか？", _
                     vbYesNo + vbInformation, "確認")
            End If
            If r = vbYes Then

                GamenHWChek()
                If CltureFlg Then
                    r = MsgBox(GAM_W & "×" & GAM_H, vbOKOnly + vbInformation, "Processing Result")
                Else

                    r = MsgBox(GAM_W & "×" & GAM_H, vbOKOnly + vbInformation, "結果")
                End If
            End If


        End If
    End Sub

    Private Sub MN403_Click(sender As Object, e As EventArgs) Handles MN403.Click
        TM1.Enabled = False
        TopMost = False
        S_id.ShowDialog()
    End Sub

    ''' <summary>
    ''' InitEndFlg is reset before the dialog so that only a value set during this run of S_tr6
    ''' closes the menu. Closing the menu raises FormClosed and its end-of-use call.
    ''' </summary>
    Private Sub MN306_Click_1(sender As Object, e As EventArgs) Handles MN306.Click
        TM1.Enabled = False
        TopMost = False
        InitEndFlg = False
        S_tr6.ShowDialog()
        If InitEndFlg Then Me.Close()     ''初期化後メニューを終了する

    End Sub

    ''' <summary>
    ''' The dialog depends on which background is active: S_spc for the extended background, S_spb
    ''' otherwise. MN218 makes the same choice.
    ''' </summary>
    Private Sub MN211_Click(sender As Object, e As EventArgs) Handles MN211.Click

        TM1.Enabled = False
        TopMost = False
        If BkSpGamUse Then      '拡張背景を表示中
            S_spc.ShowDialog()

        Else

            S_spb.ShowDialog()
        End If
    End Sub

    Private Sub MN303_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Pending painting is flushed before the title label LB3 is made visible.
    ''' </summary>
    Private Sub Sltmenu_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        System.Windows.Forms.Application.DoEvents()
        LB3.Visible = True  ''すろろっとは表示中にする

        Dim BL1 As Boolean
        Dim MSG1 As Long
    End Sub

    Private Sub MNUDEV_Click(sender As Object, e As EventArgs) Handles MNUDEV.Click
        TM1.Enabled = False
        TopMost = False

        DevForm.ShowDialog()
    End Sub

    Private Sub NM413_Click(sender As Object, e As EventArgs) Handles MN413.Click

        TM1.Enabled = False
        TopMost = False
        ' The language decides which policy page UrlOpen receives.
        If CltureFlg Then
            UrlOpen("https://www.valrenex.example/privacy-policy-en")
        Else


            UrlOpen("https://www.valrenex.example/privacy-policy")

        End If

    End Sub

    Private Sub MN414_Click(sender As Object, e As EventArgs) Handles MN414.Click
        TM1.Enabled = False
        TopMost = False

        ' The language decides which release-notes page UrlOpen receives.
        If CltureFlg Then
            UrlOpen("https://valrenex.example/upd_sllot_en/")
        Else


            UrlOpen("https://valrenex.example/upd_sllot/")

        End If
    End Sub

    Private Sub MN220_Click(sender As Object, e As EventArgs) Handles MN220.Click
        ' In English mode only a notice appears, and TM1 and TopMost are left as they are. The
        ' remote dialog opens only in Japanese mode.
        If CltureFlg Then
            Dim MSG1 As Long = MsgBox("Available only in Japanese Version!", vbOKOnly + vbInformation, "Note")
        Else

            TM1.Enabled = False
            TopMost = False
            S_tr8.ShowDialog()

        End If
    End Sub

    Private Sub MN218_Click(sender As Object, e As EventArgs) Handles MN218.Click
        TM1.Enabled = False
        TopMost = False
        ' Like MN211, the choice between the two dialogs follows BkSpGamUse.
        If BkSpGamUse Then      '拡張背景を表示中

            S_spc_gam.ShowDialog()

        Else

            S_spb_gam.ShowDialog()

        End If

    End Sub

    Private Sub MB00_Click(sender As Object, e As EventArgs) Handles MB00.Click

    End Sub
End Class
