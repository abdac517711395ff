' Lets the user place and size a background image and a three-reel drum frame on it, then save the
' layout. PIC1, the drum frame, is made a child of PIC2, the background, so dragging the
' background carries the drums along. Each drag works the same way: mouse-down records the grab
' point, mouse-move shifts the control by the cursor's travel, and mouse-up clamps the control
' into bounds and writes the shared position values. The wheel grows or shrinks either the drums
' or the background in steps of 5 pixels. Saving copies the values into the shared settings, calls
' KanSet7, KanSetG and KanSetK, and opens S_rnd3 when the drum height differs from the one
' recorded at load.
Option Explicit On
Option Strict Off

Imports System.IO
Public Class S_spc
    ''' <summary>
    ''' Snapshot of the shared FormSizeA/X/Y and FormPlaceX/Y values, taken in S_spc_Paint.
    ''' </summary>
    Dim PreFormSizeA As Boolean  'WINDOWサイズ・位置
    Dim PreFormSizeX As Short
    Dim PreFormSizeY As Short
    Dim PreFormPlaceX As Short
    Dim PreFormPlaceY As Short
    ''' <summary>
    ''' Drum height when the layout was built; CmdUpd_Click compares DRM_H with it to decide whether
    ''' the reels must be re-created.
    ''' </summary>
    Dim PreDrm_H As Short
    Dim MouseMoveFlg As Boolean 'マウス移動中
    ''' <summary>
    ''' Set by the mouse-up, wheel and Gamhyo paths, then read and cleared by S_spc_Paint, so a
    ''' snapshot is taken only after one of those events.
    ''' </summary>
    Dim MouseUpFlg As Boolean 'マウスアップ
    Dim MouseWheelFlg As Boolean 'マウスホイール
    '*****
    Dim BackBaseG As Image  '背景
    ''' <summary>
    ''' PIC1_Paint draws the drum images only while this is True, then resets it; every mouse
    ''' handler here sets it False.
    ''' </summary>
    Dim GraHyoFlg As Boolean '描画要求フラグ
    ''' <summary>
    ''' Stepped by 5 and held within 20..200 by PIC1_MouseWheel.
    ''' </summary>
    Dim DrmZoom As Integer 'ドラムの表示倍率
    ''' <summary>
    ''' Point inside PIC1 where the left button went down; PIC1_MouseMove shifts the frame by the
    ''' cursor's distance from it.
    ''' </summary>
    Dim PicPt1 As Point 'ドラムの移動量
    ''' <summary>
    ''' Drawn three times side by side in PIC1_Paint; cleared together with DrmBaseB before the
    ''' reels are rebuilt on save.
    ''' </summary>
    Dim DrmBaseA As Image   '基本ドラム
    Dim DrmBaseB As Image   'ドラムワーク
    ''' <summary>
    ''' Private copy of the loaded background, used here for its pixel size.
    ''' </summary>
    Dim BackGamG As Image   '背景・ス口ット画像
    Dim BackGamH As Short   '背景画像の高さ
    Dim BackGamW As Short   '背景画像の幅
    Dim H1, W1 As Short   '画面と背景の倍率
    ''' <summary>
    ''' Bounds of PIC1 and PIC2 as of the last S_spc_Paint snapshot; GamChgFL compares the live
    ''' bounds against them.
    ''' </summary>
    Dim PrePicWidth As Short
    Dim PrePicHeight As Short
    Dim PrePicX As Short
    Dim PrePicY As Short
    '**********************
    Dim PrePicWidth2 As Short
    Dim PrePicHeight2 As Short
    Dim PrePicX2 As Short
    Dim PrePicY2 As Short
    '**********************
    '**********************
    Dim wkx1, wkx2 As Single
    Dim wky1, wky2 As Single
    ''' <summary>
    ''' Background counterpart of DrmZoom, held within 20..200 and restored when a background resize
    ''' is rejected.
    ''' </summary>
    Dim DrmZoomBack As Integer 'ドラムの表示倍率

    ''' <summary>
    ''' Width divided by height of the background image, used to keep its aspect when the wheel
    ''' changes only the height; a 1920x1080 image gives about 1.78.
    ''' </summary>
    Dim BackHWHiritu As Single '高さと幅の比率
    Dim PicPt2 As Point 'ドラムの移動量

    ''' <summary>
    ''' Drum offset inside the background, kept equal to PIC1.Left/Top after layout and after each
    ''' drum drag.
    ''' </summary>
    Dim DrmPlaceBX As Short 'ボーナスゲーム中のドラムの位置（相対位置）
    Dim DrmPlaceBY As Short
    '*****
    Dim PreBkSpHH As Integer
    Dim PreBkSpWW As Integer
    Dim PreDrmZoomBack As Integer
    Dim MsWhFlg As Integer 'マウスホイールを実行中のフラグ
    ''' <summary>
    ''' Culture texts are applied first, then every settings read runs before Gamen_set, which
    ''' depends on the loaded sizes and positions; any exception is shown in a message box and the
    ''' form stays open.
    ''' </summary>
    Private Sub S_spc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clture_Hyo()
        Try
            A_main.KanriRead()     '管理情報
            A_kankyou.KanRead1()   '環境設定情報
            A_kankyou.KanRead7()   '環境設定情報
            A_kankyou.KanReadG()   '環境設定情報
            A_kankyou.KanRead9()   '環境設定情報
            A_kankyou.KanReadJ()   '環境設定情報
            A_kankyou.KanReadG()   '環境設定情報
            A_kankyou.KanReadK()   '環境設定情報
            ' As a child, PIC1's Left/Top are measured from the background's corner, so the
            ' absolute drum position is rebuilt as background offset plus PIC1 offset.
            PIC1.Parent = PIC2     'PIC1をPIC2の子コントローラに
            Application.DoEvents()

            Gamen_set()      '画面の設定
            Gamhyo()         '一覧表示
            LMSG2.Left = 10
            LMSG3.Left = LMSG2.Left
            LMSG4.Left = LMSG2.Left
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the drum offset inside the background and both sizes; setting MouseUpFlg and
    ''' invalidating makes S_spc_Paint take its first bounds snapshot.
    ''' </summary>
    Private Sub Gamhyo()
        MouseUpFlg = True
        Me.Invalidate()
        lbg1.Text = "X：" & (DrmPlaceX - PIC2.Left)
        lbg2.Text = "Y：" & (DrmPlaceY - PIC2.Top)
        lbg3.Text = "SIZE：" & DRM_H 'ドラムサイズ

        lbg4.Text = "X：" & PIC2.Left
        lbg5.Text = "Y：" & PIC2.Top
        lbg6.Text = "SIZE：" & PIC2.Width '背景サイズ

    End Sub
    ''' <summary>
    ''' Replaces the Japanese designer texts with English ones when CltureFlg is set; otherwise the
    ''' designer texts remain.
    ''' </summary>
    Private Sub Clture_Hyo()
        If CltureFlg = True Then  '2024.04.25 
            Me.Text = "Expanded Background"
            LMSG2.Text = "Set the size using the mouse wheel."
            LMSG3.Text = "Set the position by dragging."
            LMSG4.Text = "The drums sync with the moving background."

            gp6.Text = "Drums Location/Size"
            Gp7.Text = "Back G Location/Size"

            CmdUpd.Text = "Save"
        End If
    End Sub
    Private Sub Gamen_set()

        Me.Width = GAM_W
        Me.Height = GAM_H
        Me.Left = 0
        Me.Top = 0
        ' Without the background file the user is warned and sent to S_spc_gam, and the method
        ' returns before any image loading or layout.
        If File.Exists(BkSpGamFl(0)) = True Then
        Else
            Dim MsgResult As Integer
            If CltureFlg = True Then  '2024.04.25 
                MsgResult = MsgBox("Cannot confirm Background image!" & vbCrLf & "Please set a background image.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "ERROR")
            Else
                MsgResult = MsgBox("背景を確認できません!" & vbCrLf & "背景画像を設定してください。", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "ERROR")
            End If
            S_spc_gam.ShowDialog()

            Exit Sub
        End If

        '***
        Using SrcImg As Image = System.Drawing.Image.FromFile(BkSpGamFl(0))
            PIC2.Image = New Bitmap(SrcImg)   '標準
            '***
            BackGamG = New Bitmap(SrcImg)     '標準
        End Using
        BackGamH = BackGamG.Height
        BackGamW = BackGamG.Width
        '##################################################
        BackHWHiritu = BackGamW / BackGamH   '背景の高さと幅の比率
        '##################################################

        If 拡張位置初期化 = True Then   '2023.01.26
            PIC2.SizeMode = PictureBoxSizeMode.AutoSize
            '----------------------------------------------------------------
            BkSpXX = (GAM_W - PIC2.Width) / 2
            If BkSpXX < 0 Then BkSpXX = 0
            BkSpYY = (GAM_H - PIC2.Height) / 2
            If BkSpYY < 0 Then BkSpYY = 0
            '----------------------------------------------------------------
            BkSpWW = BackGamW  '2024.03.01
            BkSpHH = BackGamH
        Else
            PIC2.Width = BkSpWW  '2024.03.01
            PIC2.Height = BkSpHH
        End If
        ' A drum left of the background is moved to its left edge: DrmPlaceX 100 with BkSpXX 300
        ' gives PIC1.Left 0 and DrmPlaceX 300, while DrmPlaceX 500 gives PIC1.Left 200. The
        ' vertical check below works the same way.
        If DrmPlaceX - BkSpXX < 0 Then
            PIC1.Left = 0
            DrmPlaceX = BkSpXX
        Else
            PIC1.Left = DrmPlaceX - BkSpXX
        End If
        If DrmPlaceY - BkSpYY < 0 Then
            PIC1.Top = 0
            DrmPlaceY = BkSpYY
        Else
            PIC1.Top = DrmPlaceY - BkSpYY
        End If
        DrmPlaceBX = PIC1.Left
        DrmPlaceBY = PIC1.Top

        ' The frame is three reels of width DRM_H and height 1.5 times DRM_H, so DRM_H 100 gives
        ' 300x150.
        PIC1.Width = DRM_H * 3
        PIC1.Height = DRM_H * 1.5
        PreDrm_H = DRM_H
        '***
        PIC2.Left = BkSpXX

        PIC2.Top = BkSpYY
        PIC2.Visible = True

        ' Close sits at the top-right corner, Save at the bottom-right, and the two groups side by
        ' side at the bottom-left.
        CmdEnd.Left = GAM_W - CmdEnd.Width - 10
        CmdEnd.Top = 10
        CmdUpd.Left = GAM_W - CmdUpd.Width - 10
        CmdUpd.Top = GAM_H - CmdUpd.Height - 10

        gp6.Top = GAM_H - gp6.Height - 10
        gp6.Left = 10
        Gp7.Top = gp6.Top
        Gp7.Left = gp6.Left + gp6.Width + 10

    End Sub
    Private Sub S_spc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MyBase.Dispose()
    End Sub
    Private Sub CmdEnd_Click(sender As Object, e As EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub
    Private Sub PIC_MouseEnter(sender As Object, e As EventArgs) Handles PIC1.MouseEnter, PIC2.MouseEnter
        ' The wheel goes to the focused control, and a click does not focus a PictureBox.
        sender.Focus()
    End Sub
    ''' <summary>
    ''' Each notch changes the size by exactly 5 in the wheel's direction, whatever the delta's
    ''' magnitude. DRM_H is held within 20..GAM_H, and DRM_W follows it so reels stay square. For
    ''' example, 118 grows to 123, giving a 369-wide frame whose height of 184.5 rounds to 184 on
    ''' assignment to Short.
    ''' </summary>
    Private Sub PIC1_MouseWheel(sender As Object, e As MouseEventArgs) Handles PIC1.MouseWheel
        Dim GhDlm As Short
        Dim GhDlmH As Short

        LB1.Text = e.X & ": " & e.Y
        Application.DoEvents()
        GraHyoFlg = False 'ドラムの描画を強制的にしない
        Dim SBD As Short = 0

        If e.Delta < 0 Then
            SBD = -5
        End If
        If e.Delta > 0 Then
            SBD = 5
        End If
        DrmZoom = DrmZoom + SBD   'ドラムを拡大縮小
        If DrmZoom > 200 Then
            DrmZoom = 200
        End If
        If DrmZoom < 20 Then
            DrmZoom = 20
        End If
        '**************************
        DRM_H = DRM_H + SBD   'ドラムを拡大縮小
        If DRM_H > GAM_H Then
            DRM_H = GAM_H
        End If
        If DRM_H < 20 Then
            DRM_H = 20
        End If
        GhDlm = DRM_H * 3
        GhDlmH = DRM_H * 1.5
        DRM_W = DRM_H
        PIC1.Width = GhDlm
        PIC1.Height = GhDlmH
        DrmSizeA = False
        MouseWheelFlg = True
        Me.Invalidate()
        lbg3.Text = "SIZE：" & DRM_H 'ドラムサイズ
    End Sub
    ''' <summary>
    ''' Clamps the dropped frame inside the background in PIC2 coordinates; the right and bottom
    ''' limits are applied last, so they win when the frame is larger than the background. The
    ''' absolute position is then the background offset plus the clamped offset.
    ''' </summary>
    Private Sub PIC1_MouseUp(sender As Object, e As MouseEventArgs) Handles PIC1.MouseUp
        Me.Cursor = Cursors.Default       'マウスポインタを標準の形に
        PicPt1 = e.Location         'マウスの点の座標（Picture1コントロール内）
        If PIC1.Left < 0 Then
            PIC1.Left = 0
        End If
        If PIC1.Top < 0 Then
            PIC1.Top = 0
        End If
        If PIC1.Left + PIC1.Width > PIC2.Width Then
            PIC1.Left = PIC2.Width - PIC1.Width
        End If
        If PIC1.Top + PIC1.Height > PIC2.Height Then
            PIC1.Top = PIC2.Height - PIC1.Height
        End If
        DrmPlaceX = PIC1.Left + BkSpXX
        DrmPlaceY = PIC1.Top + BkSpYY
        DrmPlaceBX = PIC1.Left
        DrmPlaceBY = PIC1.Top
        MouseMoveFlg = False
        MouseUpFlg = True
        Me.Invalidate()
        Application.DoEvents()
        lbg1.Text = "X：" & (DrmPlaceX - PIC2.Left)
        lbg2.Text = "Y：" & (DrmPlaceY - PIC2.Top)
        LB2.Text = "ドラムの背景の中での位置 " & PIC1.Left & ":" & PIC1.Top

    End Sub
    ''' <summary>
    ''' Each reel slot is DRM_H wide and 1.5 times DRM_H tall, matching the frame laid out in
    ''' Gamen_set and PIC1_MouseWheel.
    ''' </summary>
    Private Sub PIC1_Paint(sender As Object, e As PaintEventArgs) Handles PIC1.Paint
        '枠のサイズ
        Dim GhDlm As Short
        Dim GhDlmH As Short
        GhDlm = DRM_H
        GhDlmH = DRM_H * 1.5
        '***********************************
        If GraHyoFlg = True Then
            If Not DrmBaseA Is Nothing Then
                e.Graphics.DrawImage(DrmBaseA, 0, 0, GhDlm, GhDlmH)
                e.Graphics.DrawImage(DrmBaseA, GhDlm, 0, GhDlm, GhDlmH)
                e.Graphics.DrawImage(DrmBaseA, GhDlm * 2, 0, GhDlm, GhDlmH)
            End If
        End If
        '****************************************
        GraHyoFlg = False
        Dim Pen1 As New Pen(Color.Brown, 1)
        Pen1.DashStyle = Drawing2D.DashStyle.Dot
        ' Dotted guides mark a band DRM_H tall centred in the frame: with DRM_H 100 they sit at 25
        ' and 125 in a 150-high frame, and with 102, Int truncates 25.5 so the lines land at 25
        ' and 125 again.
        Dim ys11 As Integer = Int(DRM_H / 4)
        Dim ys12 As Integer = Int(DRM_H / 4) * 5

        e.Graphics.DrawLine(Pen1, 0, ys11, (DRM_H * 3), ys11)
        e.Graphics.DrawLine(Pen1, 0, ys12, (DRM_H * 3), ys12)
        Pen1.Dispose()
    End Sub
    Private Sub S_spc_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        If GamChgFL("DM") = True Or MouseUpFlg = True Then
        End If
        ' Runs only after a mouse-up or wheel event; the flags are cleared, then the shared form
        ' values and both picture boxes' bounds are recorded for GamChgFL.
        If Not (MouseUpFlg = True Or MouseWheelFlg = True) Then Exit Sub
        MouseMoveFlg = False
        MouseUpFlg = False
        MouseWheelFlg = False
        '*************************************
        PreFormSizeA = FormSizeA
        PreFormSizeX = FormSizeX
        PreFormSizeY = FormSizeY
        PreFormPlaceX = FormPlaceX
        PreFormPlaceY = FormPlaceY
        '**********************
        PrePicWidth = PIC1.Width
        PrePicHeight = PIC1.Height
        PrePicX = PIC1.Left
        PrePicY = PIC1.Top
        '**********************************
        '**********************
        PrePicWidth2 = PIC2.Width
        PrePicHeight2 = PIC2.Height
        PrePicX2 = PIC2.Left
        PrePicY2 = PIC2.Top
        '**********************************
        If MouseMoveFlg = True Then Exit Sub
        '**********************************

    End Sub
    '********************************************************
    Private Sub PIC1_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC1.MouseDown
        GraHyoFlg = False
        If e.Button = MouseButtons.Left Then 'マウスのボタンが左の時
            PicPt1 = e.Location
            Me.Cursor = Cursors.Hand       'マウスポインタを手の形に
        End If
        Application.DoEvents()
    End Sub
    Private Sub PIC1_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC1.MouseMove
        If e.Button = MouseButtons.Left Then

            ' e is relative to the control being moved, so adding the cursor's offset from the
            ' grab point keeps the same spot under the cursor: a grab at (10,10) and a cursor at
            ' (15,12) moves the frame by (5,2). The sender is late-bound under Option Strict Off.
            Dim NewPoint As Point =
        New Point((sender.location.x + (e.X - PicPt1.X)),
                  (sender.location.y + (e.Y - PicPt1.Y)))

            sender.location = NewPoint
        End If
    End Sub
    '***************************************************************
    '***************************************************************
    Private Function GamChgFL(ByVal DM As String) As Boolean
        Dim WW As Boolean
        '************************************
        ' 　ピクチャーのサイズ・位置が変わったか調べる
        '************************************
        WW = False
        If PrePicWidth = PIC1.Width And PrePicHeight = PIC1.Height Then
        Else
            WW = True
            GamChgFL = WW
            Exit Function
        End If
        If PrePicX = PIC1.Left And PrePicY = PIC1.Top Then
        Else
            WW = True
            GamChgFL = WW
            Exit Function
        End If
        '*******************************
        If PrePicWidth2 = PIC2.Width And PrePicHeight2 = PIC2.Height Then
        Else
            WW = True
            GamChgFL = WW
            Exit Function
        End If
        If PrePicX2 = PIC2.Left And PrePicY2 = PIC2.Top Then
        Else
            WW = True
            GamChgFL = WW
            Exit Function
        End If
        '**************************************
        GamChgFL = WW
    End Function
    '******************************************************************************
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '　ドラムシート外のマウスホイール処理
    '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
    '******************************************************************************
    Private Sub PIC2_MouseWheel(sender As Object, e As MouseEventArgs) Handles PIC2.MouseWheel
        LB2.Text = e.X & ": " & e.Y
        ' A wheel over the drum frame is ignored here; PIC1's bounds and e share PIC2 coordinates
        ' because PIC1 is PIC2's child.
        If PIC1.Left <= e.X And e.X <= (PIC1.Left + PIC1.Width) And PIC1.Top <= e.Y And e.Y <= (PIC1.Top + PIC1.Height) Then
            Exit Sub
        End If
        PreDrmZoomBack = DrmZoomBack
        PreBkSpWW = BkSpWW
        PreBkSpHH = BkSpHH
        Application.DoEvents()
        ' Leaving AutoSize for StretchImage lets the Width/Height assignments below scale the
        ' picture instead of being overridden by the image size.
        If PIC2.SizeMode = PictureBoxSizeMode.AutoSize Then PIC2.SizeMode = PictureBoxSizeMode.StretchImage
        GraHyoFlg = False 'ドラムの描画を強制的にしない
        Dim SBD As Short = 0

        If e.Delta < 0 Then
            SBD = -5
        End If
        If e.Delta > 0 Then
            SBD = 5
        End If
        DrmZoomBack = DrmZoomBack + SBD   'ドラムを拡大縮小
        If DrmZoomBack > 200 Then
            DrmZoomBack = 200
        End If
        If DrmZoomBack < 20 Then
            DrmZoomBack = 20
        End If
        '******************************************
        BkSpHH = BkSpHH + SBD   '背景を拡大縮小
        If BkSpHH > GAM_H Then
            BkSpHH = GAM_H
        End If
        If BkSpHH < 100 Then
            BkSpHH = 100
        End If

        ' Width follows the height through the aspect ratio, and the change is kept only if the
        ' background still fits the screen. With a ratio of 1.6 and PIC2.Left 200 on a 1920-wide
        ' screen, growing from 1075 to 1080 gives width 1728, and 200 plus 1728 is 1928, which
        ' exceeds 1920, so the previous values are restored.
        BkSpWW = BkSpHH * BackHWHiritu
        If PIC2.Left + BkSpWW <= GAM_W And PIC2.Top + BkSpHH <= GAM_H Then
            PIC2.Width = BkSpWW
            PIC2.Height = BkSpHH
        Else
            DrmZoomBack = PreDrmZoomBack
            BkSpWW = PreBkSpWW
            BkSpHH = PreBkSpHH
            Exit Sub
        End If
        MouseWheelFlg = True
        Me.Invalidate()
        lbg6.Text = "SIZE：" & BkSpWW '背景サイズ
    End Sub
    ''' <summary>
    ''' Same grab-point capture as PIC1_MouseDown, for the background drag.
    ''' </summary>
    Private Sub PIC2_MouseDown(sender As Object, e As MouseEventArgs) Handles PIC2.MouseDown
        GraHyoFlg = False
        If e.Button = MouseButtons.Left Then 'マウスのボタンが左の時
            PicPt2 = e.Location
            Me.Cursor = Cursors.Hand       'マウスポインタを手の形に
        End If
        Application.DoEvents()
    End Sub
    Private Sub PIC2_MouseUp(sender As Object, e As MouseEventArgs) Handles PIC2.MouseUp
        Me.Cursor = Cursors.Default       'マウスポインタを標準の形に
        PicPt2 = e.Location         'マウスの点の座標（Picture2コントロール内）
        ' Keeps the background on screen: left edge at least 0, right edge at most GAM_W, and the
        ' same for top and bottom; the left and top limits win when the background is larger.
        If PIC2.Left > (GAM_W - PIC2.Width) Then
            PIC2.Left = GAM_W - PIC2.Width
        End If
        If PIC2.Left < 0 Then
            PIC2.Left = 0
        End If
        If PIC2.Top > (GAM_H - PIC2.Height) Then
            PIC2.Top = GAM_H - PIC2.Height
        End If
        If PIC2.Top < 0 Then
            PIC2.Top = 0
        End If
        ' The drums moved with the background, so their offset inside it is unchanged and only the
        ' absolute position is recomputed.
        BkSpXX = PIC2.Left
        BkSpYY = PIC2.Top

        MouseMoveFlg = False
        MouseUpFlg = True
        Me.Invalidate()

        Application.DoEvents()
        lbg4.Text = "X：" & (BkSpXX)
        lbg5.Text = "Y：" & (BkSpYY)
        DrmPlaceX = PIC2.Left + PIC1.Left
        DrmPlaceY = PIC2.Top + PIC1.Top
        LB1.Text = "ドラムの絶対位置 " & DrmPlaceX & ":" & DrmPlaceY
        LB2.Text = "ドラムの背景の中での位置 " & PIC1.Left & ":" & PIC1.Top
    End Sub
    ''' <summary>
    ''' Drags the background the same way PIC1_MouseMove drags the frame; PIC1 follows as its child.
    ''' </summary>
    Private Sub PIC2_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC2.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim NewPoint As Point =
        New Point((sender.location.x + (e.X - PicPt2.X)),
                  (sender.location.y + (e.Y - PicPt2.Y)))

            sender.location = NewPoint
        End If
    End Sub
    Private Sub CmdUpd_Click(sender As Object, e As EventArgs) Handles CmdUpd.Click
        ' Any runtime error while saving jumps to ER_SET, which reports it and closes the form
        ' without the saved message.
        On Error GoTo ER_SET
        Dim yn As Integer
        If CltureFlg = True Then  '2024.04.25
            yn = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmation")
        Else
            yn = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If yn <> MsgBoxResult.Yes Then Exit Sub

        ' After a first-time setup, 999 makes the drum-size check below treat the height as
        ' changed, so the reels are rebuilt unless DRM_H is exactly 999.
        If 拡張位置初期化 = True Then   '2023.01.26
            PreDrm_H = 999
        End If
        拡張位置初期化 = False

        GamTrsLv = 2

        DrmSizeValue = DRM_H '2024.03.01


        '################################################################
        FormSizeA = False
        FormSizeX = BkSpWW '2024.03.01
        FormSizeY = BkSpHH
        FormPlaceX = BkSpXX
        FormPlaceY = BkSpYY
        '********************************
        KanSet7()
        KanSetG()
        KanSetK()    '2024.01.20

        ' When the drum height changed, the cached drum images are dropped, DrmSizeCHG is set and
        ' S_rnd3 runs modally before the save is confirmed.
        If DRM_H <> PreDrm_H Then
            If CltureFlg = True Then  '2024.04.25
                yn = MsgBox("The drum size or environment has changed." &
                            "(" & PreDrm_H & "→" & DRM_H & "DOT)" & vbCrLf &
                            "Re-create the reel.", MsgBoxStyle.Information, "Reprocessing")
            Else
                yn = MsgBox("ドラムサイズまたは環境が変更になりました。" &
                            "(" & PreDrm_H & "→" & DRM_H & "DOT)" & vbCrLf &
                            "リールを再作成します。", MsgBoxStyle.Information, "リールの作成")
            End If
            DrmBaseA = Nothing
            DrmBaseB = Nothing
            DrmSizeCHG = True '2023.11.04
            S_rnd3.ShowDialog()
        End If


        '********************************
        If CltureFlg = True Then  '2024.04.25
            yn = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            yn = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If
        Me.Close()

        Exit Sub
ER_SET:
        If CltureFlg = True Then  '2024.04.25
            yn = MsgBox("Data is incorrect.(Update)", MsgBoxStyle.Exclamation, "Caution")
        Else
            yn = MsgBox("データが不正です。(Update)", MsgBoxStyle.Exclamation, "注意")
        End If
        Me.Close()
    End Sub

    Private Sub PIC1_Click(sender As Object, e As EventArgs) Handles PIC1.Click

    End Sub

    Private Sub PIC2_Click(sender As Object, e As EventArgs) Handles PIC2.Click

    End Sub

End Class
