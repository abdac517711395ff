' Lets the user pick up to eight drum images, preview them with their size and scale, and build
' one vertical strip image from them that is saved as a BMP in the work folder. On Load the form
' reads the stored settings, sizes each drum cell from the screen resolution, fills the Pic0 to
' Pic7 boxes through Gamen_Set and shows the first image through PICT_CAL. Clicks on a box set the
' shared Gindex, which GamFileSel, PICT_CAL and the Clear button all use. Save, or Shown when
' A_main.DrmSizeCHG is set, runs Drm_Pict_Set, checks PUT_CANCEL, then calls DRM_PICT_SAVE and
' A_main.KanriWrite.
Imports System.IO
Imports System.Drawing.Imaging

Public Class S_rnd3
    Dim SELPIC As Integer           '選択されているピクチャーNO
    Dim PUT_CANCEL As Boolean       'ドラム画像セット中止フラグ
    Dim PRE_DRM_SUU As Integer      '事前のドラム数退避
    Dim RE_START As Boolean         'ドラム数の変更で再起動を行う
    Dim PreDat As Integer           '転送モード事前値
    Dim Gindex As Int16             '画像規定選択時の配列インデックスGlobal

    ''' <summary>
    ''' Index j matches Pic(j) and A_main.PFNM(j); entries at and above A_main.Drm_suu are left
    ''' False.
    ''' </summary>
    Dim Gexists(7) As Boolean       '画像ファイルが存在する  フラグ
    ''' <summary>
    ''' Filled in Load by looking up the controls named Pic0 to Pic7, so each of those names must
    ''' exist on the form before any other method uses this array.
    ''' </summary>
    Dim PicBk(7) As PictureBox      'データ領域のポインタ


    Private Sub S_rnd3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's controls and the images they hold once the window has closed.
        Me.Dispose()
    End Sub

    Private Sub S_rnd3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim j As Int16
        Dim nm As String
        Dim PF_RTIA As Single
        Dim ATMP_DRW As Integer
        Dim BTMP_DRW As Integer

        ' Runs before the try block, so the label texts are set even if reading the settings
        ' fails.
        Clture_hyo()                    '表示のカルチャー対応

        Try
            '---------環境変数読み込み準備！

            A_main.KanriRead()          '事前管理ファイルデータの読み込み
            A_kankyou.KanReadG()        '画面解像度情報の読み込み

            ' Controls.Item returns Nothing for a missing name, and the AddHandler loop below
            ' would then fail into the Catch.
            For j = 0 To 7
                nm = "Pic" & CStr(j)
                PicBk(j) = Me.Controls.Item(nm)
                Gexists(j) = False
            Next j

            For j = 0 To 7
                AddHandler PicBk(j).MouseClick, AddressOf PicBk_MouseClick
            Next

            PUT_CANCEL = False      '中止フラグリセット
            RE_START = False        '再起動フラグリセット


            '現在の設定を読み取り表示
            PF_RTIA = A_main.GAM_H / A_main.GAM_W

            ' Whichever branch runs, the lines after it replace DRM_W with their own value.
            If PF_RTIA < 0.7 Then
                A_main.DRM_W = Int(PF_RTIA / 0.75 * (30 * A_main.GAM_W / 32) / 3)    '値は角度21.28
                A_main.DRM_H = A_main.DRM_W
            Else
                A_main.DRM_W = Int(30 * A_main.GAM_W / 32 / 3)
                A_main.DRM_H = A_main.DRM_W
            End If

            ' The cell is the smaller of a quarter of the width and 0.4 of the height; for example
            ' 1920×1080 gives 480 and 432, so DRM_W is 432.
            ATMP_DRW = Int(A_main.GAM_W / 4)
            BTMP_DRW = Int(0.4 * A_main.GAM_H)
            If ATMP_DRW > BTMP_DRW Then
                A_main.DRM_W = BTMP_DRW
            Else
                A_main.DRM_W = ATMP_DRW
            End If
            A_main.DRM_H = A_main.DRM_W

            ' When automatic sizing is off, the stored DrmSizeValue replaces the computed size for
            ' both sides.
            If A_main.DrmSizeA = False Then
                A_main.DRM_W = A_main.DrmSizeValue
                A_main.DRM_H = A_main.DrmSizeValue
            End If

            NUN1.Text = CStr(A_main.Drm_suu)
            ' Assigning the text to an Integer relies on VB's implicit string conversion, which
            ' throws into the Catch if the text is not numeric.
            PRE_DRM_SUU = NUN1.Text

            SELPIC = 0          '強制セット
            Gamen_Set()
            PICT_CAL(SELPIC)

            ' PICBOXサイズのセット
            PICBOX.Height = (CDbl(NUN1.Text) + 2) * A_main.DRM_H  ' (drum_suu + 1) * drmheight
            PICBOX.Width = A_main.DRM_H
            A_main.初回登録 = False

        Catch PGM_Err As Exception
            ' Clearing the flag keeps Shown from rebuilding and saving the strip after a failed
            ' load.
            A_main.DrmSizeCHG = False
            MsgBox(PGM_Err.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    Private Sub Clture_hyo()
        '-----------------------表示のカルチャー対応------------

        If A_start.CltureFlg Then
            Me.Text = " Drum Image"         'タイトルセット
            LB1.Text = "Number of drums used"
            LB2.Text = "Drum Size"
            LB11.Text = "File Name"
            LB12.Text = "File Size"
            LB33.Text = "Drum Size"
            LB34.Text = "Image Size"
            LB35.Text = "Elasticity"
            LB21.Text = "Left Click : Select Case Image file"
            LB22.Text = "Right click : Select image and display information"
            LB23.Text = "Wheel (center) click : Full screen display"
            CmdClr.Text = "Clear"
            CmdUpd.Text = "Save"
            GroupBox1.Text = "Image Data"
        End If

        ' Placed after the label text is set, so NUN1 follows the label's current width whether or
        ' not the English text was applied.
        NUN1.Left = LB1.Left + LB1.Width + 20

    End Sub

    Private Sub Gamen_Set()         ' 設定見出し表示

        Dim j As Integer

        ' Any runtime error below, including an index past the eight boxes when Drm_suu exceeds 8,
        ' jumps to L0, which reports incomplete image data and closes the form.
        On Error GoTo L0

        LBX16.Text = CStr(A_main.DRM_W) & "×" & CStr(A_main.DRM_H)
        If A_start.CltureFlg Then
            LBX17.Text = "Screen resolution  " & CStr(A_main.GAM_W) & "×" & CStr(A_main.GAM_H)
        Else
            LBX17.Text = "画面解像度" & CStr(A_main.GAM_W) & "×" & CStr(A_main.GAM_H)
        End If
        LBX1.Text = Str(A_main.DRM_W) & " ×" & Str(A_main.DRM_H)

        '初期化
        For j = 0 To 7
            Gexists(j) = False
        Next

        ' ドラム数分のファイルは存在している必要あり
        For j = 0 To A_main.Drm_suu - 1
            If File.Exists(A_main.PFNM(j)) = True Then
                Gexists(j) = True
            Else
                Gexists(j) = False
            End If

            If Gexists(j) Then
                PicBk(j).Image = LoadCopy(A_main.PFNM(j))
            Else
                PicBk(j).Image = Nothing
            End If
        Next

        '-----End OK
        Exit Sub
L0:
        ' 画像データ不備が見つかった場合
        A_main.DrmSizeCHG = False         '解像度更新フラグ OFF
        If A_start.CltureFlg Then
            MsgBox("Image data corresponding to the number of draws cannot be found!" + vbCrLf + "Please re-set or initialize the settings.", vbInformation, "Incomplete drum image")
        Else
            MsgBox("抽選数に対応する画像データが見つかりません！" & vbCrLf & "再度設定するか、設定初期化を行ってください。", vbInformation, "ドラム画像不備")
        End If
        ' Shown checks DrmSizeCHG first, and it was cleared above, so no strip is built after this
        ' close.
        Me.Close()

    End Sub
    Private Sub PICT_CAL(ByVal NM As Integer)     ' イメージ計算とイメージ表示
        Dim Fnam1 As String
        Dim GWORK1 As Image
        Dim PIC_W1 As Long
        Dim PIC_H1 As Long
        Dim TMP_W1 As Single
        Dim TMP_H1 As Single

        Fnam1 = A_main.PFNM(NM)
        If File.Exists(Fnam1) = False Then
            Exit Sub
        End If

        ' The file is opened only to read its pixel size and is disposed right away; the preview
        ' reuses the image already held by the box.
        GWORK1 = Image.FromFile(Fnam1)
        PIC_H1 = GWORK1.Height
        PIC_W1 = GWORK1.Width
        GWORK1.Dispose()

        ' 大きなイメージ表示
        DOT_KEI.Image = PicBk(NM).Image

        ' 見出し・伸縮率表示
        LB10.Text = "№" & CStr(NM + 1)
        LNM2.Text = A_main.PFNM(NM)
        ' The byte count is read from the file at Gindex, not from NM.
        LNM1.Text = Format(FileLen(A_main.PFNM(Gindex)), "#,###") & " Byte"
        LB13.Text = CStr(PIC_H1) & "×" & CStr(PIC_W1)

        ' A zero dimension leaves the factor at its default of 0 instead of dividing by zero.
        ' Example: DRM_W and DRM_H of 432 with a 216×216 image give 2.000×2.000.
        If Not PIC_H1 < 1 Then
            TMP_W1 = A_main.DRM_W / PIC_H1
        End If
        If Not PIC_W1 < 1 Then
            TMP_H1 = A_main.DRM_H / PIC_W1
        End If
        If A_start.CltureFlg Then
            LB15.Text = Format(TMP_W1, "0.000") & "×" & Format(TMP_H1, "0.000") & " (Times)"
        Else
            LB15.Text = Format(TMP_W1, "0.000") & "×" & Format(TMP_H1, "0.000") & " (倍)"
        End If

    End Sub

    ' P01-09 ### P01-09 ####################################################ファイル選択
    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim j As Int16
        Dim idx As Integer      '選択されたピクチャーボックスの添え字

        '押されたボタンを確認
        idx = A_uty.CtrlArr.GetIndex(sender, PicBk)
        ' Gindex is updated even when the range check below rejects the click, so a later Clear
        ' acts on that box.
        Gindex = idx       '画像規定選択時の配列インデックス

        If idx > A_main.Drm_suu - 1 Then    ' ドラム数の設定を超えた場合講評が出る
            If A_start.CltureFlg Then
                Dim tmp As Integer = MsgBox("The number of drums exceeds the setting.", vbInformation, "Out of range")
            Else
                Dim tmp As Integer = MsgBox("ドラム数の設定を超えています。", vbInformation, "範囲外")
            End If
            Exit Sub
        End If

        ' All borders are reset first, so only the clicked box shows the single-line border.
        For j = 0 To 7
            PicBk(j).BorderStyle = BorderStyle.Fixed3D
        Next

        PicBk(idx).BorderStyle = BorderStyle.FixedSingle

        If e.Button = System.Windows.Forms.MouseButtons.Middle Then     ' 全画面の表示

            ' The preview is refreshed before the full-screen dialog opens; Ut01 reads the A_main
            ' values set on the next lines.
            PICT_CAL(Gindex)
            A_main.GamHyoFlg3 = 1
            A_main.GamW3 = A_main.DRM_H
            A_main.GamH3 = A_main.DRM_W
            A_main.AtaGamFT = A_main.PFNM(Gindex)
            Ut01.ShowDialog()

        Else
            If e.Button = System.Windows.Forms.MouseButtons.Right Then  '画像の選択と情報表示
                PICT_CAL(Gindex)
            End If

            If e.Button = System.Windows.Forms.MouseButtons.Left Then  ' 画像ファイルの選択
                ' PICT_CAL runs even if the dialog was cancelled and then just shows the box's
                ' current file again.
                GamFileSel()
                PICT_CAL(Gindex)
            End If
        End If
    End Sub

    Private Sub GamFileSel()        ' 画像ファイルの選択（単一）

        Dim od1 As OpenFileDialog
        od1 = New OpenFileDialog
        With od1
            ' The dialog opens in the folder of the image already set for this box, if that file
            ' still exists.
            If File.Exists(A_main.PFNM(Gindex)) Then
                .InitialDirectory = Path.GetDirectoryName(A_main.PFNM(Gindex))
            End If
            If A_start.CltureFlg Then
                .Filter = "Image File(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            Else
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            End If
            .FilterIndex = 1
            .RestoreDirectory = True            ' ダイアログの前のカレントディレクトリを復元するかどうか

            If od1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The path and the box image change only on OK, so cancelling keeps the earlier
                ' file.
                A_main.PFNM(Gindex) = od1.FileName
                PicBk(Gindex).Image = LoadCopy(A_main.PFNM(Gindex))
            End If
        End With

        ' Lets the form repaint the area the dialog covered before PICT_CAL redraws the preview.
        Windows.Forms.Application.DoEvents()

    End Sub
    '--ドラム画像（６～８）を抜き型にして透過半透過を描き、透過に使用する色を黒にする
    Private Function GamTrsImg(ByVal Fnam5 As String) As Image

        Dim HUnm As String
        Dim ImgTyp As String
        Dim DrawSource As Image
        Dim Picgra As Graphics
        Dim IA As New Imaging.ImageAttributes
        Dim Tsm(0) As Imaging.ColorMap
        Dim BitMap1 As Bitmap

        ' The type comes from the last three characters of the path, so a ".jpeg" name yields
        ' "PEG" and takes the reload branch.
        HUnm = Microsoft.VisualBasic.Right(Fnam5, 3)
        ImgTyp = HUnm.ToUpper

        DrawSource = LoadCopy(Fnam5)
        Picgra = Graphics.FromImage(DrawSource)

        Tsm(0) = New Imaging.ColorMap()
        Tsm(0).OldColor = Color.Black
        ' The three-argument FromArgb makes an opaque colour, so pure black pixels become a
        ' near-black that no longer matches a black transparency key.
        Tsm(0).NewColor = Color.FromArgb(0, 0, 1)
        IA.SetRemapTable(Tsm)

        ' The image is drawn onto itself through the remap table, so the colour replacement
        ' happens in place.
        Picgra.DrawImage(DrawSource, New Rectangle(New Point(0, 0), DrawSource.Size), 0, 0, DrawSource.Width, _
                      DrawSource.Height, GraphicsUnit.Pixel, IA)
        Picgra.Dispose()
        IA.Dispose()

        ' Only PNG and GIF keep the remapped copy; other types are disposed and loaded again
        ' unchanged.
        If ImgTyp = "PNG" Or ImgTyp = "GIF" Then
            Return DrawSource
        Else
            DrawSource.Dispose()
            BitMap1 = LoadCopy(Fnam5)
            Return BitMap1
        End If
    End Function
    Private Sub DRM_PICT_SAVE()    ' ドラム画像（連結１ピクチャー）の保存
        Try
            Dim Fnam4 As String = ""

            Fnam4 = A_start.SllotSagyouFolder & "\" & "drmwork.bmp"
            ' Throws if PICBOX has no image. The Catch only shows a message, so callers go on to
            ' KanriWrite even when nothing was written.
            PICBOX.Image.Save(Fnam4, ImageFormat.Bmp)

        Catch PGM_Err As Exception
            If A_start.CltureFlg Then
                Dim tmp As Long = MsgBox("Unable to save data.", MsgBoxStyle.Exclamation, "Error")
            Else
                Dim tmp As Long = MsgBox("ドラム画像データが保存できません！", MsgBoxStyle.Exclamation, "エラー")
            End If
        End Try
    End Sub
    Private Sub Drm_Pict_Set()         'ドラム画像（連結１ピクチャー）としてセット

        Dim res As Long
        Dim i As Long
        Dim j As Int16
        Dim DRW_POS_X As Long
        Dim DRW_POS_Y2 As Integer
        Dim PaC2 As Color
        Dim PaW1 As Integer

        ' Transparency levels 2 and 3 draw 3-pixel lines in the colour from GetDrmTrs and store
        ' its OLE value in A_main; other levels use a 1-pixel blue line.
        If A_main.GamTrsLv = 2 Or A_main.GamTrsLv = 3 Then  '2018/4-/22
            PaC2 = A_main.GetDrmTrs("COLOT_GET")
            A_main.DrmTrsColor = ColorTranslator.ToOle(PaC2)
            PaW1 = 3
        Else
            PaC2 = Color.Blue
            PaW1 = 1
        End If
        Dim MyPen As Pen = New Pen(PaC2, PaW1)
        Dim bm3 As Bitmap = Nothing
        Dim gr3 As Graphics = Nothing

        Try

            ' ドラム数分のファイルは存在している必要あり

            For j = 0 To A_main.Drm_suu - 1
                If File.Exists(A_main.PFNM(j)) = False Then
                    If A_start.CltureFlg Then
                        res = MsgBox("NO." & CStr(j + 1) & " file is missing!" + vbCrLf + "Stops the creation of drums.", vbInformation, "Incomplete image file")
                    Else
                        res = MsgBox("画像NO." & CStr(j + 1) & "のファイルがありません！" & vbCrLf & "ドラムの作成を中止します。", vbInformation, "画像ファイル不備")
                    End If
                    PUT_CANCEL = True                                           '登録中止
                    Exit Sub
                End If
            Next j

            ' PICBOXサイズのセット
            PICBOX.Height = (Conversion.Val(NUN1.Text) + 2) * A_main.DRM_H  ' (drum_suu + 1) * drmheight
            PICBOX.Width = A_main.DRM_H                    ' drmheight

            ' The bitmap is as wide as one cell and (n+2) cells tall. For 3 drums and DRM_H of 432
            ' it is 432×2160, with images 0 to 2 at y 1, 433 and 865, then image 0 again at 1297
            ' and image 1 at 1729.
            bm3 = New Bitmap(PICBOX.Width, PICBOX.Height)
            gr3 = Graphics.FromImage(bm3)
            DRW_POS_X = Int(A_main.DRM_W / 20) * 20

            ' DRMの大きさのセット
            For i = 0 To Conversion.Val(NUN1.Text) + 1
                ' The two rows after the last drum repeat images 0 and 1, so the strip needs the
                ' files at PFNM(0) and PFNM(1).
                If i = Conversion.Val(NUN1.Text) Then              '透かし用半透過１枚目
                    Dim imgWork1 As Image = GamTrsImg(A_main.PFNM(0))
                    gr3.DrawImage(imgWork1, 1, 1 + (i * A_main.DRM_H), A_main.DRM_H, A_main.DRM_H)
                    imgWork1.Dispose()
                End If
                If i = Conversion.Val(NUN1.Text) + 1 Then          '透かし用半透過２枚目
                    Dim imgWork1 As Image = GamTrsImg(A_main.PFNM(1))
                    gr3.DrawImage(imgWork1, 1, 1 + (i * A_main.DRM_H), A_main.DRM_H, A_main.DRM_H)
                    imgWork1.Dispose()
                End If
                If i < Conversion.Val(NUN1.Text) Then
                    Dim imgWork1 As Image = GamTrsImg(A_main.PFNM(i))        'A_main.DRM_W, A_main.DRM_H)で拡大縮小
                    gr3.DrawImage(imgWork1, 1, 1 + (i * A_main.DRM_H), A_main.DRM_H, A_main.DRM_H)
                    imgWork1.Dispose()
                End If
                ' Each cell's top edge gets a separator; drawing starts at x 1 and the images at y
                ' 1, so the line stays visible above each image.
                gr3.DrawLine(MyPen, 1, (i * A_main.DRM_H), A_main.DRM_W, (i * A_main.DRM_H))
            Next

            '透かし用区切り線を描く　'2018/4/22
            If A_main.GamTrsLv >= 1 Then

                DRW_POS_Y2 = (Conversion.Val(NUN1.Text) + 2) * A_main.DRM_H   'DRMの数に応じた長さ
                gr3.DrawLine(MyPen, 0, 0, 0, DRW_POS_Y2)

                For i = 0 To Conversion.Val(NUN1.Text) + 1
                    gr3.DrawLine(MyPen, 0, (i * A_main.DRM_H), (A_main.DRM_W), (i * A_main.DRM_H))
                Next
            End If

            gr3.Dispose()
            ' PICBOX now holds bm3, which is why bm3 is disposed only on the error path.
            PICBOX.Image = bm3      ' ピクチャーボックスに表示する
            '------------------------2018,5-28

        Catch PGM_Err As Exception
            If gr3 IsNot Nothing Then gr3.Dispose()
            If bm3 IsNot Nothing Then bm3.Dispose()
            If A_start.CltureFlg Then
                res = MsgBox("An error occurred while creating the drum image." + vbCrLf + _
                             "Either the image is not set for the number of drums" + _
                             " or the resolution is not correct!" + vbCrLf + _
                             "Do you want to force registration?", MsgBoxStyle.Critical + _
                             MsgBoxStyle.YesNo, "attention")
            Else
                res = MsgBox("ドラム画像作成中にエラーが発生しました。" & vbCrLf & "ドラム数に対応した絵柄がセットされていないか、" & vbCrLf & _
                             "または、解像度があっていません！" & " " & vbCrLf & "登録を強行しますか？", MsgBoxStyle.Critical + _
                             MsgBoxStyle.YesNo, "確認")
            End If
            ' Answering No sets PUT_CANCEL, so the caller skips saving; Yes leaves it clear and
            ' the caller still saves.
            If res = vbNo Then
                PUT_CANCEL = True
            End If
            Me.Close()
        Finally
            MyPen.Dispose()
        End Try
    End Sub

    ' 登録ボタン
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim tmp As Long
        If A_start.CltureFlg Then
            tmp = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Confirm")
        Else
            tmp = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認")
        End If
        ' The strip is rebuilt before saving, so DRM_PICT_SAVE writes the current images.
        If tmp = vbYes Then
            Drm_Pict_Set()
            ' PUT_CANCEL is reset here, so a cancelled build does not block the next attempt.
            If PUT_CANCEL = True Then
                PUT_CANCEL = False                'ドラム作成失敗によるキャンセルルーチン
            Else
                DRM_PICT_SAVE()
                ' The drum count is written to A_main only after the strip has been saved, then
                ' persisted with the other settings.
                A_main.Drm_suu = CShort(NUN1.Text)
                A_main.KanriWrite()
                If A_start.CltureFlg Then
                    tmp = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
                Else
                    tmp = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
                End If
            End If
            Me.Close()
        End If
    End Sub

    ' クリアボタン 選択中のドラム画像をクリア
    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click

        ' Only the box image is cleared; A_main.PFNM(Gindex) still names the file, so the next
        ' strip build still uses it.
        PicBk(Gindex).Image = Nothing

    End Sub
    Private Sub NUN1_ValueChanged(sender As Object, e As EventArgs) Handles NUN1.ValueChanged

        '--------2018/12/5

        A_main.Drm_suu = Convert.ToInt16(NUN1.Value)

    End Sub

    Private Sub S_rnd3_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Dim res As Long

        ' The rebuild runs only when a resolution change set the flag; clearing it first means it
        ' runs at most once per flag.
        If A_main.DrmSizeCHG = False Then Exit Sub

        A_main.DrmSizeCHG = False

        Drm_Pict_Set()

        If PUT_CANCEL Then
            PUT_CANCEL = False              'ドラム作成失敗によるキャンセルルーチン
        Else
            If A_start.CltureFlg Then
                Dim tmp As Long = MsgBox("Drum data is adjusted to the screen resolution.", MsgBoxStyle.Information, "Processing Result")
            Else
                res = MsgBox("ドラムデータを画面解像度にあわました。", MsgBoxStyle.Information, "処理結果")
            End If
            ' This save runs without asking the user, unlike the Save button.
            DRM_PICT_SAVE()
            A_main.KanriWrite()

        End If
        ' Mono raises Load and Shown before the dialog loop starts: the close waits for that loop.
        BeginInvoke(New MethodInvoker(AddressOf Close))

    End Sub
End Class
