' Lets the user size and place the three-reel drum area (PIC1) on the screen, choose a maximized
' or normal form size, and pick a background transparency level, then saves these settings. Load
' reads the settings, builds the preview images, lays out controls with Gamen_Set and positions
' PIC1 with HensuuSet. Dragging moves PIC1, the mouse wheel resizes it, and the BT buttons apply
' preset sizes and positions. Each of these sets MouseUpFlg or MouseWheelFlg and invalidates the
' form, because the form's Paint handler only redraws when one of those flags is set; it then
' clears them and snapshots the Pre* fields that GamChgFL compares. CmdUpd saves the settings, and
' if the drum height or transparency differs from the values captured at load, it clears the drum
' images and opens S_rnd3.
Imports System.Drawing.Imaging
Imports System.IO

Public Class S_spb
    Dim MenuItch As Byte
    ''' <summary>
    ''' Upper bound for DRM_H when resizing with the wheel. Load sets it to the smaller of GAM_W/3
    ''' and GAM_H/1.5, so three square drums fit across the screen and one and a half drum heights
    ''' fit vertically.
    ''' </summary>
    Dim Nmax As Integer
    ''' <summary>
    ''' Point inside PIC1 where the left button went down; the drag keeps this point under the
    ''' cursor.
    ''' </summary>
    Dim PicPt1 As Point
    Dim H1, W1 As Short
    Dim Cnt5 As Integer
    Dim Cnt6 As Integer
    Dim DrmZoom As Byte
    ''' <summary>
    ''' Fimage is the background drawn behind the red frame and is replaced only through SetFimage.
    ''' DrmBaseA is the cropped drum strip that PIC1_Paint draws three times.
    ''' </summary>
    Dim Fimage, DrmBaseSG, DrmBaseA, DrmBaseB As Image
    ''' <summary>
    ''' Set by CmdGra to show the images. Mouse down, the wheel and every PIC1 repaint clear it.
    ''' </summary>
    Dim GraHyoFlg As Boolean
    Dim PreGraHyoFlg As Boolean
    Dim PreDrm_H As Short
    Dim PreGamTrsLv As Byte
    Dim wkx1, wkx2, wky1, wky2 As Single
    ''' <summary>
    ''' The Pre* fields are snapshots taken at each form repaint that passes the flag check;
    ''' GamChgFL compares them with the live values.
    ''' </summary>
    Dim PreFormSizeA As Boolean     '0=max,1=Normal
    Dim PreFormSizeX As Short       'Form X size
    Dim PreFormSizeY As Short       'Form Y size
    Dim PreFormPlaceX As Short      'Form X position
    Dim PreFormPlaceY As Short      'Form Y position
    Dim PrePicWidth As Short        'X size (DrmBaseBトリミング)
    Dim PrePicHeight As Short       'Y size (DrmBaseBトリミング)
    Dim PrePicX As Short
    Dim PrePicY As Short
    Dim DrawFlg As Boolean
    ''' <summary>
    ''' Drum height and transparency level captured at load; CmdUpd compares against these to decide
    ''' whether the reel must be rebuilt.
    ''' </summary>
    Dim ST_DRM_H As Short
    Dim ST_GamTrsLv As Short
    ''' <summary>
    ''' MouseUpFlg and MouseWheelFlg gate the form's Paint handler; any code that wants the frame
    ''' redrawn must set one of them before invalidating.
    ''' </summary>
    Dim MouseMoveFlg As Boolean
    Dim MouseUpFlg As Boolean
    Dim MouseWheelFlg As Boolean
    '
    Private Sub Gamen_Set()
        ' Sizes the form to the full GAM_W x GAM_H area at the top-left. It places buttons against
        ' the right and bottom edges, lines the group boxes up along the bottom with 10-pixel
        ' gaps, then syncs the radio buttons with the stored form size and transparency.
        Me.Width = GAM_W
        Me.Height = GAM_H
        Me.Left = 0
        Me.Top = 0
        Dim PICH As Single
        PICH = PIC1.Height                          'ピクチャーの高さ
        Dim P1 As Single
        P1 = GAM_H / GAM_W                          'タテヨコ比率
        'CMD btn
        CmdEnd.Left = GAM_W - CmdEnd.Width - 10
        CmdEnd.Top = 10
        CmdUpd.Left = GAM_W - CmdUpd.Width - 10
        CmdUpd.Top = GAM_H - CmdUpd.Height - 10
        ' CmdGra sits one button width plus a gap left of CmdUpd; e.g. GAM_W=1920 and a 100-pixel
        ' button gives 1920-200-20=1700.
        CmdGra.Left = GAM_W - 2 * CmdUpd.Width - 20
        CmdGra.Top = GAM_H - CmdUpd.Height - 10
        '
        gp1.Left = 10
        gp2.Left = gp1.Left + gp1.Width + 10
        gp3.Left = gp2.Left + gp2.Width + 10
        gp5.Left = gp3.Left + gp3.Width + 10
        gp6.Left = gp5.Left + gp5.Width + 10
        gp1.Top = GAM_H - gp1.Height - 10
        gp2.Top = gp1.Top
        gp3.Top = gp1.Top
        gp5.Top = gp1.Top
        gp6.Top = gp1.Top
        '
        If A_main.FormSizeA Then OPA1.Checked = True Else OPA2.Checked = True
        PreGamTrsLv = GamTrsLv
        ' Level 0 loads the background file only if it exists; levels 1 and 2 both load trans7.png
        ' from the work folder. Any other value leaves the radio buttons and the image unchanged.
        Select Case A_main.GamTrsLv             '0:通常、1:Win半透明　2:全透過
            Case 0
                OPD1.Checked = True
                A_main.GamTrsLv = 0             '初期化させる
                If IO.File.Exists(BackGamFNM) Then SetFimage(BackGamFNM)
            Case 1
                OPD2.Checked = True
                A_main.GamTrsLv = 1
                SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
            Case 2
                OPD3.Checked = True
                A_main.GamTrsLv = 2
                SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        End Select
    End Sub

    Private Sub PIC1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PIC1.Paint
        ' Each copy is DRM_H wide and 1.5*DRM_H high, matching the PIC1 size set elsewhere
        ' (3*DRM_H by 1.5*DRM_H); e.g. DRM_H=200 draws three 200x300 copies at x=0, 200 and 400.
        Dim w, h As Short
        w = DRM_H                       'DOT CUT用
        h = 1.5 * DRM_H                 'DOT CUT用
        If GraHyoFlg Then
            If Not DrmBaseA Is Nothing Then
                e.Graphics.DrawImage(DrmBaseA, 0, 0, w, h)
                e.Graphics.DrawImage(DrmBaseA, w, 0, w, h)
                e.Graphics.DrawImage(DrmBaseA, 2 * w, 0, w, h)
            End If
        End If
        ' Cleared after every PIC1 paint, so later repaints of PIC1 show only the guide lines
        ' until CmdGra sets the flag again.
        GraHyoFlg = False
        Dim P1 As Pen
        '○１枚の目安位置を二重線で示す
        P1 = New Pen(Color.Brown, 1)                'VB.NET Graphics Pen幅フルテスト 20200504
        P1.DashStyle = Drawing2D.DashStyle.Dot
        Dim L1, L2 As Integer
        ' The two dotted lines lie one drum height apart; e.g. DRM_H=200 gives L1=50 and L2=250
        ' inside a 300-pixel-high box.
        L1 = Int(DRM_H / 4)                     'DOT:画面下線（1枚の下目安）
        L2 = 5 * Int(DRM_H / 4)                 'DOT:画面上線（1枚の上目安)
        e.Graphics.DrawLine(P1, 0, L1, 3 * DRM_H, L1)
        e.Graphics.DrawLine(P1, 0, L2, 3 * DRM_H, L2)
        P1.Dispose()
    End Sub

    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        Dim R1 As Long
        ' Any runtime error in this handler jumps to EER1, which shows a data error and closes the
        ' form.
        On Error GoTo EER1
        ' In a remote session the level is forced to 2; the notice appears only when it was
        ' something else.
        If RmtFlg Then
            If GamTrsLv <> 2 Then
                If A_start.CltureFlg Then
                    R1 = MsgBox("Only total transparency can be set remotely." & vbCrLf &
                                "Change to full transparency.", vbInformation, "limitation")
                Else
                    R1 = MsgBox("リモートでは全透過のみ設定できます。" & vbCrLf &
                            "全透過に変更します。", vbInformation, "制限")
                End If
            End If
            GamTrsLv = 2    'リモートは完全透明
        End If
        If A_start.CltureFlg Then
            R1 = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmation")
        Else
            R1 = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        ' Any answer other than Yes leaves the form open, but a level forced to 2 above stays in
        ' effect.
        If R1 <> vbYes Then Exit Sub
        '
        If 標準位置初期化 Then
            PreDrm_H = 999              '初期処理後に１度だけ通る
        End If
        標準位置初期化 = False
        '
        DrmSizeValue = DRM_H
        KanSet7()                   '条件
        KanSetG()                   '画像処理
        ' Compares against the load-time values, not the Pre* snapshots, so resizing and then
        ' returning to the original size does not trigger a rebuild. E.g. loaded at 200 and
        ' wheeled to 210, the message reads (200→210DOT).
        If DRM_H <> ST_DRM_H Or GamTrsLv <> ST_GamTrsLv Then
            If A_start.CltureFlg Then
                R1 = MsgBox("Drum size or transparency settings have been changed." &
                            "(" & PreDrm_H & "→" & DRM_H & "DOT)" & vbCrLf &
                            "Re-create the reel.",
                    vbInformation + vbOKOnly, "Reprocessing")
            Else
                R1 = MsgBox("ドラムサイズまたは透過設定が変更になりました。(" & PreDrm_H & "→" & DRM_H & "DOT)" & vbCrLf &
                            "リールを再作成します。", vbInformation + vbOKOnly, "リールの作成")
            End If
            ' Both images are cleared and DrmSizeCHG is set before S_rnd3 opens modally; the form
            ' closes only after that dialog returns.
            DrmBaseA = Nothing              'ドラム・絵模様    更新する
            DrmBaseB = Nothing              'ドラム・プレビュー 更新する
            DrmSizeCHG = True
            S_rnd3.ShowDialog()
        End If
        If A_start.CltureFlg Then
            R1 = MsgBox("Saved.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Result")
        Else
            R1 = MsgBox("登録しました。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "結果")
        End If
        Me.Close()
        Exit Sub
EER1:
        If A_start.CltureFlg Then
            R1 = MsgBox("Data is incorrect.(Update)", vbExclamation + vbOKOnly, "Caution")
        Else
            R1 = MsgBox("データが不正です。(Update)", vbExclamation + vbOKOnly, "注意")
        End If
        Me.Close()
    End Sub

    'フォーム 【閉じる】 
    Private Sub S_spb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()                    '20200202 追加
    End Sub

    ' フォーム 【読込】 
    Private Sub S_spb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: labels are localized first, the settings files are read before DRM_H and
        ' the paths are used, images are built, Nmax is computed, and only then are the layout and
        ' PIC1 position applied.
        Dim GamH, GamW As Integer
        '初期化
        GraHyoFlg = False
        DrawFlg = False
        Cnt5 = 0
        Cnt6 = 0
        Clture_Hyo()
        ' Any exception is shown under LOAD ERR, and the form stays open with whatever was set
        ' before the failure.
        Try
            ' ○環境ファイル読込
            A_main.KanriRead()                          '管理ファイルREAD
            KanRead1()                              'KanRead1:1/6共通設定
            KanRead7()                              'KanRead7:7/9ドラムサイズ設定
            KanReadG()                              'KanReadG:BMP色基本サイズ
            KanRead9()                              'KanRead9:色基本設定
            KanReadJ()                              'KanReadJ:J画像パス
            '
            Dim DrmTmpPath As String
            '
            ' ○ドラムワーク画像 B) 現在のドラムサイズを全透過
            '
            '       A)ドラム絵模様は、処理変更
            '        　必要な部分ベース作成（３ドラム分）②
            '        　横幅×現在のドラムサイズ (横幅×縦幅-gyou_H/4)
            '         　（縦幅x1.5)を切り出す。
            '        　こんしデータを３重複して使用する。
            '
            DrmTmpPath = SllotSagyouFolder & "\drmwork.bmp"
            ' Both images come through CreateImage, so the source files are not held open
            ' afterwards.
            DrmBaseSG = CreateImage(DrmTmpPath)                 '①データ作成用
            DrmBaseB = CreateImage(A_main.PFNM(0))                  'B)
            '
            'ドラムベース取得
            Dim Hexa, Hexb, H_Half As Short
            Dim FImgA As Image
            ' The crop is DRM_W wide and 1.5*DRM_W high, starting at source row H_Half; e.g.
            ' Drm_suu=3 and DRM_H=200 give a 200x300 crop from row 550. Assigning to Short rounds
            ' any fraction.
            Hexa = DRM_W        '横幅同じ
            Hexb = 1.5 * DRM_W  '縦幅1.5倍
            H_Half = Drm_suu * DRM_H - DRM_H / 4
            Dim grp As Bitmap = New Bitmap(Hexa, Hexb)              'ここがサイズ GDI+
            Dim GrpGraphics As Graphics = Graphics.FromImage(grp)
            FImgA = CreateImage(DrmTmpPath)                         '②データ取得用
            Dim rect As New Rectangle(0, H_Half, DRM_W, H_Half + Hexb)
            ' Draws the source rectangle unscaled at 0,0; the bitmap is only Hexa by Hexb, so only
            ' that much of the rectangle ends up in grp.
            GrpGraphics.DrawImage(FImgA, 0, 0, rect, GraphicsUnit.Pixel)
            GrpGraphics.Dispose()
            ' PIC1_Paint later stretches this bitmap to DRM_H by 1.5*DRM_H.
            DrmBaseA = grp
            '
            '
            ' ○ドラムサイズ設定（保留中）
            If Not DrmZoom > 10 Then DrmZoom = 100
            ' ○リアルタイムサイズ切り替え　［WIN－XP］
            GamW = GAM_W / 3            '横３ドラム
            GamH = GAM_H / 1.5            '縦 1.5ドラム分
            ' E.g. a 1920x1080 screen gives GamW=640 and GamH=720, so Nmax=640.
            If GamW < GamH Then Nmax = GamW Else Nmax = GamH
            Gamen_Set()
            ' ○画面設定（スクロールバー初期値設定）
            If GamTrsLv >= 1 Then
                ' This replaces the image Gamen_Set loaded. For level 1 it uses trans7.png,
                ' as Gamen_Set does.
                SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
            ElseIf IO.File.Exists(BackGamFNM) Then
                SetFimage(BackGamFNM)
            End If
            ' Baselines for CmdUpd's rebuild check and for the old size shown in its message.
            ST_DRM_H = DRM_H
            ST_GamTrsLv = GamTrsLv
            PreDrm_H = DRM_H
            ' HensuuSet sizes and places PIC1; GamHyo then sets MouseUpFlg so the first form paint
            ' draws the frames.
            HensuuSet()
            GamHyo()
            MouseUpFlg = True
            LMSG2.Left = 10
            LMSG3.Left = 10
            LMSG4.Left = 10
            '
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub Clture_Hyo()
        ' Only the English branch sets texts; otherwise the design-time texts remain.
        If A_start.CltureFlg Then
            Me.Text = "Size/Position/Background"
            LMSG2.Text = "Drum size is set with the mouse wheel."
            LMSG3.Text = "Drum position is set by dragging."
            LMSG4.Text = "The red frame is the form size."
            gp1.Text = "Form size"
            gp2.Text = "Drum size and position"
            gp3.Text = "Background through"
            gp5.Text = "Easy Setup"
            gp6.Text = "Location/Size"
            CmdUpd.Text = "Save"
            CmdGra.Text = "Display"
            OPA1.Text = "Max"
            OPA2.Text = "Normal"
            BT1.Text = "Auto"
            BT2.Text = "Center"
            BT3.Text = "1/2 Transparent"
            BT4.Text = "1/3 Transparent"
            BT5.Text = "1/4 Transparent"
            OPD1.Text = "None"
            OPD2.Text = "Back G"
            OPD3.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' Copies the decoded image into a new Bitmap and disposes the stream-backed source and the
    ''' stream. The returned image no longer depends on the file, and the caller owns it. A missing
    ''' file throws from the FileStream constructor.
    ''' </summary>
    Private Function CreateImage(filename As String) As Image
        'ファイルストリームの作成
        Dim fs As New FileStream(filename, FileMode.Open, FileAccess.Read)
        'Imageインスタンスの作成
        Dim src As Image = Image.FromStream(fs)
        Dim im As Image = New Bitmap(src)
        src.Dispose()
        'ファイルを閉じる
        fs.Close()
        Return im
    End Function

    Private Sub SetFimage(ByVal path As String)
        ' Assigns the new image before disposing the old one, so Fimage never refers to a disposed
        ' image; if LoadCopy throws, the old image stays in place.
        Dim old As Image = Fimage
        Fimage = LoadCopy(path)
        If Not old Is Nothing Then old.Dispose()
    End Sub
    'S_spb ふぉーむ
    Private Sub HensuuSet()
        ' ○初期設定（B)
        H1 = 1.5 * DRM_H     'ドラムの高さ
        ' The fields H1 and W1 are also read by the form's Paint handler; e.g. DRM_H=200 gives a
        ' 600x300 drum area.
        W1 = DRM_H * 3      'ドラムの幅
        ' PIC1 is centred first, but its position is then overwritten with the stored DrmPlaceX/Y,
        ' so the saved position wins.
        PIC1.Left = (GAM_W - W1) / 2 '（ATVERから参照用ドットデータを作成する）
        PIC1.Top = (GAM_H - H1) / 2
        PIC1.Width = W1
        PIC1.Height = H1
        'ドラムの状態を実際にセットする
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
    End Sub
    Private Sub GamHyo()
        ' Setting the flag lets the next form paint get past its guard.
        MouseUpFlg = True
        Me.Invalidate()
        lbg1.Text = "X：" & DrmPlaceX
        lbg2.Text = "Y：" & DrmPlaceY
        lbg3.Text = "SIZE：" & DRM_H
    End Sub
    Private Sub S_spb_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        '
        If Not GamChgFL("DM") And Not MouseUpFlg Then      'ドラム位置・状態に変更があった
        End If
        ' Ordinary repaints, such as a window being uncovered, return here and draw no frame; only
        ' flagged events get through.
        If Not MouseUpFlg And Not MouseWheelFlg Then Exit Sub
        '
        ' 設定4　ドラム(DRM)枠消去
        '　　　　　画面で再描画対応（High DPI）
        'ドラム描画された設定は、ここで次回に向けリセットする。
        MouseMoveFlg = False
        MouseUpFlg = False
        MouseWheelFlg = False
        PreFormSizeA = FormSizeA
        PreFormSizeX = FormSizeX
        PreFormSizeY = FormSizeY
        PreFormPlaceX = FormPlaceX
        PreFormPlaceY = FormPlaceY
        PrePicWidth = PIC1.Width
        PrePicHeight = PIC1.Height
        PrePicX = PIC1.Left
        PrePicY = PIC1.Top
        PreGamTrsLv = GamTrsLv
        PreGraHyoFlg = GraHyoFlg
        If MouseMoveFlg Then Exit Sub                               'ドラック中は描画なし
        '
        ' ○各ボタンで外枠表示しておく
        ' ○ドラムが触れると赤くする
        Dim WS1, HS1, T1 As Short
        Dim P1 As Pen
        T1 = 50
        WS1 = (GAM_W - W1) / 2      'ドラム横幅開始位置
        HS1 = (GAM_H - H1) / 2      '上からドラム縦幅開始位置
        P1 = New Pen(Color.Red, 3)
        P1.DashStyle = Drawing2D.DashStyle.Solid
        ' When maximized, the form covers the whole screen. Otherwise it is PIC1 grown by T1=50 on
        ' every side; e.g. PIC1 at (660,390) sized 600x300 gives a 700x400 form at (610,340).
        If FormSizeA Then
            FormSizeX = GAM_W
            FormSizeY = GAM_H
            FormPlaceX = 0                         'X位置
            FormPlaceY = 0                         'Y位置
        Else
            FormSizeX = PIC1.Width + 2 * T1                  'X大きさ＋２＊枠マージン
            FormSizeY = PIC1.Height + 2 * T1
            FormPlaceX = PIC1.Left - T1                      'X位置 - T1
            FormPlaceY = PIC1.Top - T1                       'Y位置 - T1
        End If
        '
        Dim g1 As Graphics = Me.CreateGraphics
        If GraHyoFlg Then
            If Not Fimage Is Nothing Then
                If FormSizeA Then
                    e.Graphics.DrawImage(Fimage, 0, 0, Me.Width, Me.Height)
                Else
                    '背景位置をかいてアップする
                    e.Graphics.DrawImage(Fimage, PIC1.Left - T1, PIC1.Top - T1, PIC1.Width + 2 * T1, PIC1.Height + 2 * T1)
                End If
            End If
        End If
        Application.DoEvents()                  'ここまで
        If FormSizeA Then
            g1.DrawRectangle(P1, 0, 0, GAM_W - 2, GAM_H - 2)
        Else
            g1.DrawRectangle(P1, PIC1.Left - T1, PIC1.Top - T1, PIC1.Width + 2 * T1, PIC1.Height + 2 * T1)
        End If
        '
        'ドラムの描画枠内目印
        If GamTrsLv >= 2 Then
            'GamTrsLv=2は全透過は除く
            P1.Dispose()
            g1.Dispose()
            Return
        End If
        ' ○マージンのため内側にドラム枠内を描画する
        Dim dmy1 As Pen
        Dim Rh As Integer
        dmy1 = New Pen(ColorTranslator.FromWin32(ドラム枠色))
        dmy1.Width = WakuW             '3*10 DOT
        ' WakuW is rounded down to an even number (21 becomes 20, with Rh=10). The pen, centred on
        ' a rectangle Rh outside PIC1, then fills a band exactly WakuW wide that touches PIC1's
        ' edges.
        Rh = Int(WakuW / 2)               '10DOT
        WakuW = 2 * Rh
        wkx1 = PIC1.Left - Rh             'X=3*Rh
        wky1 = PIC1.Top - Rh              'Y=5/2*DRM_H
        wkx2 = PIC1.Width + WakuW         'W=3*DRM_H + WakuW
        wky2 = PIC1.Height + WakuW        'H=3/2*DRM_H + WakuW
        g1.DrawRectangle(dmy1, wkx1, wky1, wkx2, wky2)
        dmy1.Dispose()
        P1.Dispose()
        g1.Dispose()
    End Sub

    Private Sub PIC1_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC1.MouseDown
        ' Clearing the flag hides the images during the drag. The press point is kept in PIC1
        ' client coordinates.
        GraHyoFlg = False
        If e.Button = Windows.Forms.MouseButtons.Left Then
            PicPt1 = e.Location
            Me.Cursor = Cursors.Hand
        End If
        Application.DoEvents()
    End Sub
    Private Sub PIC1_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Adds how far the cursor moved from the press point to the current location; e.g.
            ' press at (10,10), cursor at (25,12), location (100,100) gives (115,102). The
            ' location is accessed late-bound through sender.
            Dim pt As Point = New Point(e.X - PicPt1.X + sender.location.x, e.Y - PicPt1.Y + sender.location.y)
            sender.location = pt
        End If
    End Sub
    Private Sub PIC1_MouseUp(sender As Object, e As MouseEventArgs) Handles PIC1.MouseUp
        Me.Cursor = Cursors.Default
        PicPt1 = e.Location
        ' The dragged position becomes the stored drum position, and the set flag makes the next
        ' paint redraw the frames around it.
        DrmPlaceX = PIC1.Left
        DrmPlaceY = PIC1.Top
        MouseMoveFlg = False
        MouseUpFlg = True
        Me.Invalidate()
        Application.DoEvents()
        lbg1.Text = "X：" & DrmPlaceX
        lbg2.Text = "Y：" & DrmPlaceY
    End Sub

    Private Sub CmdEnd_Click(sender As Object, e As EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

    Private Sub PIC1_MouseEnter(sender As Object, e As EventArgs) Handles PIC1.MouseEnter
        ' The wheel goes to the focused control, and a click does not focus a PictureBox.
        PIC1.Focus()
    End Sub
    Private Sub PIC1_MouseWheel(sender As Object, e As MouseEventArgs) Handles PIC1.MouseWheel
        '通常実行フロー
        Application.DoEvents()
        GraHyoFlg = False
        Dim snd As Short
        snd = 0
        ' Each notch changes the size by exactly 5 pixels, whatever the size of Delta.
        If e.Delta < 0 Then snd = -5                 'VB2005/VB21/VBですな判定
        If e.Delta > 0 Then snd = 5                  'VB2005/VB21/VBですな判定
        ' DrmZoom is clamped to 20-200 and shown in LB1, but the drum size below is changed
        ' separately.
        DrmZoom += snd          'ドラムサイズ zoom
        If DrmZoom > 200 Then DrmZoom = 200            '極大
        If DrmZoom < 20 Then DrmZoom = 20           '極小
        LB1.Text = DrmZoom
        DRM_H += snd                                           'ドラムサイズ
        ' DRM_H is held between 20 and Nmax, the largest size that fits the screen.
        If DRM_H > Nmax Then DRM_H = Nmax                      '極大
        If DRM_H < 20 Then DRM_H = 20                          '極小
        ' These locals shadow the fields W1 and H1, which keep their old values until HensuuSet
        ' runs again.
        Dim W1, H1 As Short
        W1 = DRM_H * 3      'ドラムの幅
        H1 = 1.5 * DRM_H    'ドラムの高さ
        ' The drum stays square. The top-left corner does not move, so PIC1 grows to the right and
        ' downward.
        DRM_W = DRM_H
        PIC1.Width = W1
        PIC1.Height = H1
        ' Marks the size as manual; only BT1 sets it back to True.
        DrmSizeA = False
        MouseWheelFlg = True
        Me.Invalidate()
        lbg3.Text = "SIZE：" & DRM_H
    End Sub


    Private Sub CmdGra_Click(sender As Object, e As EventArgs) Handles CmdGra.Click
        ' Both the form and PIC1 are invalidated, so the background and the drum pattern follow
        ' the new state together.
        GraHyoFlg = Not GraHyoFlg   '表示 True,消去　False
        MouseUpFlg = True
        Me.Invalidate()
        PIC1.Invalidate()
        Application.DoEvents()
    End Sub

    Private Sub OPA1_CheckedChanged(sender As Object, e As EventArgs) Handles OPA1.CheckedChanged
        ' Re-runs the sizing and redraw so the frame reflects the new form-size mode.
        FormSizeA = True
        HensuuSet()
        GamHyo()
        Application.DoEvents()
    End Sub

    Private Sub OPA2_CheckedChanged(sender As Object, e As EventArgs) Handles OPA2.CheckedChanged
        FormSizeA = False
        HensuuSet()
        GamHyo()
        Application.DoEvents()
    End Sub

    Private Sub BT1_Click(sender As Object, e As EventArgs) Handles BT1.Click
        '自動サイズ
        If Not FormSizeA Then
            If A_start.CltureFlg Then
                MsgBox("This can be set when the form size is the largest.", MsgBoxStyle.Information, "limitations")
            Else
                MsgBox("フォームサイズが最大の時に設定できます。", MsgBoxStyle.Information, "制約")
            End If
            Exit Sub
        End If
        Dim Ratio As Single
        Ratio = GAM_H / GAM_W
        ' The drum width is 30/32 of the screen split into three, reduced by Ratio/0.75 on wide
        ' screens. E.g. 1920x1080 (Ratio 0.5625) gives Int(0.75*1800/3)=450, and 1024x768 (Ratio
        ' 0.75) gives 320.
        If Ratio < 0.7 Then
            '特に高さか不足してる場合、
            DRM_W = Int(Ratio / 0.75 * ((30 * GAM_W / 32)) / 3)
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W / 32)) / 3)
            DRM_H = DRM_W
        End If
        DrmSizeA = True
        PIC1.Height = 1.5 * DRM_H
        PIC1.Width = DRM_H * 3
        ' Centres the drum; e.g. DRM_H=450 on 1920x1080 gives (1920-1350)/2=285 and
        ' (1080-675)/2=202.5.
        DrmPlaceX = (GAM_W - DRM_H * 3) / 2
        DrmPlaceY = (GAM_H - 1.5 * DRM_H) / 2
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    'センター
    Private Sub BT2_Click(sender As Object, e As EventArgs) Handles BT2.Click
        If Not FormSizeA Then
            If A_start.CltureFlg Then
                MsgBox("This can be set when the form size is Max.", MsgBoxStyle.Information, "limitations")
            Else
                MsgBox("フォームサイズが最大の時に設定できます。", MsgBoxStyle.Information, "制約")
            End If
            Exit Sub
        End If
        ' Centres without changing the size; e.g. DRM_H=200 on 1920x1080 gives (660,390).
        DrmPlaceX = (GAM_W - DRM_H * 3) / 2
        DrmPlaceY = (GAM_H - 1.5 * DRM_H) / 2
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
        MouseUpFlg = True
        Me.Invalidate()
    End Sub

    Private Function GamChgFL(ByVal DM As String) As Boolean
        ' Returns True as soon as any snapshot taken in the Paint handler differs from the current
        ' layout, transparency or image flag; the DM argument is not read.
        GamChgFL = False
        If PreFormSizeA <> FormSizeA Or PreFormSizeX <> FormSizeX Or PreFormSizeY <> FormSizeY Then
            GamChgFL = True                                                     'SET 20200504
        Else
            If PreFormPlaceX <> FormPlaceX Or PreFormPlaceY <> FormPlaceY Then
                GamChgFL = True
            Else
                If PrePicWidth <> PIC1.Width Or PrePicHeight <> PIC1.Height Then 'X size (DrmBaseBトリミング)
                    GamChgFL = True
                Else
                    If PrePicX <> PIC1.Left Or PrePicY <> PIC1.Top Then
                        GamChgFL = True
                    Else
                        If PreGamTrsLv <> GamTrsLv Then
                            GamChgFL = True
                        Else
                            If PreGraHyoFlg <> GraHyoFlg Then
                                GamChgFL = True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    '背景・体過設定　：0:通常’DRK 124/147/48　’1:Win半透明 255/255/0　2:背景で50%透過　3：全透過（ドラム上のみ文字がある）
    Private Sub OPD1_Click(sender As Object, e As EventArgs) Handles OPD1.Click
        GamTrsLv = 0
        ' If the background file is missing, the level still becomes 0, but Fimage keeps its
        ' previous image and no repaint is requested.
        If IO.File.Exists(BackGamFNM) Then
            SetFimage(BackGamFNM)
            MouseUpFlg = True
            Me.Invalidate()
        End If
    End Sub
    'Win半透明
    Private Sub OPD2_Click(sender As Object, e As EventArgs) Handles OPD2.Click
        ' Levels 1 and 2 load the same image; they differ only in GamTrsLv, which makes the Paint
        ' handler skip the inner frame at level 2.
        GamTrsLv = 1
        SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    '全透過
    Private Sub OPD3_Click(sender As Object, e As EventArgs) Handles OPD3.Click
        GamTrsLv = 2
        SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    Private Sub BT4_Click(sender As Object, e As EventArgs) Handles BT4.Click
        Dim T1 As Short
        Dim Ratio As Single
        T1 = 50
        FormSizeA = False       '最大サイズ同じ
        OPA2.Checked = True
        ' These form values describe PIC1 before it is resized below; since FormSizeA is False,
        ' the next form paint recomputes them from the new PIC1.
        FormSizeX = PIC1.Width + 2 * T1                  'X大きさ＋２＊枠マージン
        FormSizeY = PIC1.Height + 2 * T1
        FormPlaceX = PIC1.Left - T1                      'X位置 - T1
        FormPlaceY = PIC1.Top - T1                       'Y位置 - T1
        Ratio = GAM_H / GAM_W
        ' Uses the BT1 size divided by 3; e.g. on 1920x1080, Int(450)/3 gives 150, and the drum is
        ' placed at (75,75) with full transparency forced.
        If Ratio < 0.7 Then
            '特に高さか不足してる場合、
            DRM_W = Int(Ratio / 0.75 * ((30 * GAM_W / 32)) / 3) / 3
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W / 32)) / 3) / 3
            DRM_H = DRM_W
        End If
        DrmSizeA = False
        PIC1.Height = 1.5 * DRM_H
        PIC1.Width = DRM_H * 3
        DrmPlaceX = DRM_H / 2
        DrmPlaceY = DrmPlaceX
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
        GamTrsLv = 2
        SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        OPD3.Checked = True
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    Private Sub BT3_Click(sender As Object, e As EventArgs) Handles BT3.Click
        Dim T1 As Short
        Dim Ratio As Single
        T1 = 50
        FormSizeA = False       '最大サイズ同じ
        OPA2.Checked = True
        FormSizeX = PIC1.Width + 2 * T1                  'X大きさ＋２＊枠マージン
        FormSizeY = PIC1.Height + 2 * T1
        FormPlaceX = PIC1.Left - T1                      'X位置 - T1
        FormPlaceY = PIC1.Top - T1                       'Y位置 - T1
        Ratio = GAM_H / GAM_W
        ' Uses the BT1 size halved; e.g. on 1920x1080, 450/2 gives 225 before conversion to
        ' DRM_W's type.
        If Ratio < 0.7 Then
            '特に高さか不足してる場合、
            DRM_W = Int(Ratio / 0.75 * ((30 * GAM_W / 32)) / 3) / 2
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W / 32)) / 3) / 2
            DRM_H = DRM_W
        End If
        DrmSizeA = False
        PIC1.Height = 1.5 * DRM_H
        PIC1.Width = DRM_H * 3
        DrmPlaceX = DRM_H / 2
        DrmPlaceY = DrmPlaceX
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
        GamTrsLv = 2
        SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        OPD3.Checked = True
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    Private Sub BT5_Click(sender As Object, e As EventArgs) Handles BT5.Click
        Dim T1 As Short
        Dim Ratio As Single
        T1 = 50
        FormSizeA = False       '最大サイズ同じ
        OPA2.Checked = True
        FormSizeX = PIC1.Width + 2 * T1                  'X大きさ＋２＊枠マージン
        FormSizeY = PIC1.Height + 2 * T1
        FormPlaceX = PIC1.Left - T1                      'X位置 - T1
        FormPlaceY = PIC1.Top - T1                       'Y位置 - T1
        Ratio = GAM_H / GAM_W
        ' Uses the BT1 size quartered; e.g. on 1920x1080, 450/4 gives 112.5 before conversion to
        ' DRM_W's type.
        If Ratio < 0.7 Then
            '特に高さか不足してる場合、
            DRM_W = Int(Ratio / 0.75 * ((30 * GAM_W / 32)) / 3) / 4
            DRM_H = DRM_W
        Else
            DRM_W = Int(((30 * GAM_W / 32)) / 3) / 4
            DRM_H = DRM_W
        End If
        DrmSizeA = False
        PIC1.Height = 1.5 * DRM_H
        PIC1.Width = DRM_H * 3
        DrmPlaceX = DRM_H / 2
        DrmPlaceY = DrmPlaceX
        PIC1.Left = DrmPlaceX
        PIC1.Top = DrmPlaceY
        GamTrsLv = 2
        SetFimage(A_start.SllotSagyouFolder & "\trans7.png")
        OPD3.Checked = True
        MouseUpFlg = True
        Me.Invalidate()
    End Sub
    Private Sub PIC1_Click(sender As Object, e As EventArgs) Handles PIC1.Click

    End Sub
    Private Sub S_spb_MarginChanged(sender As Object, e As EventArgs) Handles Me.MarginChanged
    End Sub

    Private Sub OPD1_CheckedChanged(sender As Object, e As EventArgs) Handles OPD1.CheckedChanged
    End Sub
End Class
