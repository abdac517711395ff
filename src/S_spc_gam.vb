' A Windows Forms dialog for choosing four background images, one per state (Standby, Action,
' Reach, Hit), whose file paths live in A_main.BkSpGamFl at indexes 0 to 3. On load it reads the
' stored settings, binds the controls PIC0 to PIC3 into PicBk, and GamSet shows each file that
' exists. A click on a thumbnail makes that slot current in Gindex, then picks a file, refreshes
' the info labels or opens a check dialog. BkSpUse records which slots hold an image and is kept
' in step with BkSpGamFl by every loader and clearer. Saving requires all four files to exist, and
' every text switches between English and Japanese on A_start.CltureFlg.
Option Explicit On
Imports System.Drawing.Imaging

Public Class S_spc_gam
    ''' <summary>
    ''' Index 0 to 3 of the slot last clicked, or -99 while none has been clicked; it indexes PicBk,
    ''' GamSyuS, BkSpUse and A_main.BkSpGamFl.
    ''' </summary>
    Dim Gindex As Short
    ''' <summary>
    ''' Thumbnail boxes for the four slots, filled by name in Load so that PicBk(I) is the control
    ''' "PIC" &amp; I.
    ''' </summary>
    Dim PicBk(3) As PictureBox
    ''' <summary>
    ''' Slot names in the current language, set by Clture_hyo and shown in LB10 and in the clear
    ''' prompt.
    ''' </summary>
    Dim GamSyuS(3) As String
    ''' <summary>
    ''' 1 when a slot has an image loaded, 0 otherwise; read to decide whether file info and the
    ''' check dialog can be shown.
    ''' </summary>
    Dim BkSpUse(3) As Integer
    ''' <summary>
    ''' Becomes True only after a successful save, just before the form closes.
    ''' </summary>
    Dim UpdEndFlg As Boolean

    Private Sub S_spc_gam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim PicNm As String
        Dim I As Short

        UpdEndFlg = False
        ' Runs before the Try, so GamSyuS and the label texts are set even if reading the settings
        ' fails.
        Clture_hyo()
        Try


            ' Both reads come first because GamSet takes its paths from A_main.BkSpGamFl.
            Call A_main.KanriRead()
            Call A_kankyou.KanReadK()

            For I = 0 To 3
                PicNm = "PIC" & CStr(I)
                ' The lookup is by name, so each slot index equals the digit in its control's
                ' name.
                PicBk(I) = Me.Controls(PicNm)
            Next
            For I = 0 To 3
                ' One shared handler serves all four boxes and recovers the slot from the sender.
                AddHandler PicBk(I).MouseClick, AddressOf PicBk_MouseClick
            Next

            ' -99 means nothing is selected yet, and CmdClr1_Click checks for it before clearing.
            Gindex = -99

            Call GamSet()


        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Exclamation, "LOAD ERR")

        End Try




    End Sub


    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Dnd As Integer
        ' GetIndex maps the clicked control back to its position in PicBk; for example, a click on
        ' PIC2 gives 2.
        Dnd = A_uty.CtrlArr.GetIndex(sender, PicBk)
        Me.Gindex = Dnd
        ' Every box is reset to a 3D border and only the clicked one gets a single border, so the
        ' frame marks the current slot.
        For I = 0 To 3
            PicBk(I).BorderStyle = BorderStyle.Fixed3D
        Next
        PicBk(Dnd).BorderStyle = BorderStyle.FixedSingle


        ' A middle click shows the info and passes the slot in A_main.BkGamNoCk; the check dialog
        ' opens modally only when the slot has an image.
        If e.Button = MouseButtons.Middle Then

            Call FileProHyo()
            A_main.BkGamNoCk = Me.Gindex
            If BkSpUse(Me.Gindex) = 1 Then
                SltBfrmCK.ShowDialog()
            End If
        End If

        If e.Button = MouseButtons.Right Then
            Call FileProHyo()
        End If

        ' A left click picks the file first, so the info shown afterwards describes the new image.
        If e.Button = MouseButtons.Left Then
            Call GamFileSel()
            Call FileProHyo()
        End If
    End Sub

    Private Sub GamFileSel()
        Dim OpfClg As New OpenFileDialog
        With OpfClg
            '[ファイルの場所]を指定する
            'デフォルトでWindowsがサポートする画像ファイル (.bmp .gif .jpg .png)を選択可能としておく
            If Not String.IsNullOrEmpty(A_main.BkSpGamFl(Gindex)) Then .InitialDirectory = System.IO.Path.GetDirectoryName(A_main.BkSpGamFl(Gindex))


            If A_start.CltureFlg = True Then
                '[ファイルの種類]を設定する
            Else
            End If
            ' The two filters differ only in their label; both upper- and lower-case extensions
            ' are listed.
            If A_start.CltureFlg = True Then
                .Filter = "Image file(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            Else
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            End If


            '[ファイルの種類]ではじめに選択されているものを指定する
            .FilterIndex = 1
            '[ダイアログボックスを閉じる前に現在のディレクトリを復元する]を設定する
            .RestoreDirectory = True
            '出力変数に反映
            If OpfClg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only on OK are the path stored, the slot marked used and the thumbnail loaded;
                ' Cancel leaves the slot unchanged.
                A_main.BkSpGamFl(Gindex) = OpfClg.FileName
                BkSpUse(Gindex) = 1
                SetPicImage(PicBk(Gindex), A_main.BkSpGamFl(Gindex))
            End If
        End With
        ' Lets pending paint messages run after the dialog closes, before the caller reads the
        ' image again.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Resets the info labels to placeholders. When the current slot holds an image, it then fills
    ''' in the path, the byte size and the pixel size, and rescales the thumbnail.
    ''' </summary>
    Private Sub FileProHyo()

        If A_start.CltureFlg = True Then
            Me.Text = "Expanded background"
            LB11.Text = "File name :　-"
            LB12.Text = "File size : -"
            LL0.Text = "Standby"
            LL1.Text = "Action"
            LL2.Text = "Reach"
            LL3.Text = "Hit"

        Else
            Me.Text = "背景(拡張)"
            LB11.Text = "ファイル名 :　-"
            LB12.Text = "ファイルサイズ : -"
            LL0.Text = "待機"
            LL1.Text = "動作"
            LL2.Text = "リーチ"
            LL3.Text = "アタリ"
        End If
        LB13.Text = "****×****"
        LB10.Text = GamSyuS(Gindex)
        Dim W, H As Long
        If BkSpUse(Gindex) = 1 Then

            If A_start.CltureFlg = True Then
                LB11.Text = "File name : " & A_main.BkSpGamFl(Gindex)
                ' The "#,###" format groups thousands, so 1234567 bytes shows as "1,234,567 Byte".
                LB12.Text = "File size : " & Format(FileLen(A_main.BkSpGamFl(Gindex)), "#,###") & " Byte"
                SetPicImage(PIC99, A_main.BkSpGamFl(Gindex))
                ' PIC99 holds the image only to read its pixel size, e.g. 800×600.
                W = PIC99.Image.Width
                H = PIC99.Image.Height
                LB13.Text = W & "×" & H

            Else
                LB11.Text = "ファイル名 : " & A_main.BkSpGamFl(Gindex)
                LB12.Text = "ファイルサイズ : " & Format(FileLen(A_main.BkSpGamFl(Gindex)), "#,###") & " Byte"
                SetPicImage(PIC99, A_main.BkSpGamFl(Gindex))
                W = PIC99.Image.Width
                H = PIC99.Image.Height
                LB13.Text = W & "×" & H
            End If

            ' Keeps the box width and gives the box the image's aspect ratio: a box 200 wide
            ' showing an 800×600 image becomes 200 × 0.75 = 150 high.
            PicBk(Gindex).Height = PicBk(Gindex).Width * (H / W)
        End If
    End Sub

    'クチュール・日本語表示
    Private Sub Clture_hyo()
        ' When True, all texts are set in English; otherwise only the slot names and the LL labels
        ' are set here, in Japanese.
        If A_start.CltureFlg = True Then
            Me.Text = " Wining Image"
            LB11.Text = "File Name"
            LB12.Text = "File Size"
            LB34.Text = "Image Size"
            LB21.Text = "Left Click : Select Case Image file"
            LB22.Text = "Right click : Select image and display information"
            LB23.Text = "Wheel (center) click : Full screen display"
            CmdClr1.Text = "Clear"
            CmdClr2.Text = "All Clear"
            CmdUpd.Text = "Save"
            GroupBox1.Text = "Image Data"
            GamSyuS(0) = "Standby"
            GamSyuS(1) = "Action"
            GamSyuS(2) = "Reach"
            GamSyuS(3) = "Hit"
            LL0.Text = "Standby"
            LL1.Text = "Action"
            LL2.Text = "Reach"
            LL3.Text = "Hit"
        Else
            GamSyuS(0) = "待機"
            GamSyuS(1) = "動作"
            GamSyuS(2) = "リーチ"
            GamSyuS(3) = "アタリ"
            LL0.Text = "待機"
            LL1.Text = "動作"
            LL2.Text = "リーチ"
            LL3.Text = "アタリ"

        End If

    End Sub

    ''' <summary>
    ''' Loads each slot whose stored path exists into its thumbnail and sizes it by the image's
    ''' ratio. Slots without a file are flagged unused, and the info labels are then reset.
    ''' </summary>
    Private Sub GamSet()
        ' Any error in the loop, such as an unreadable image, jumps to L0, which warns and closes
        ' the form.
        On Error GoTo L0
        For L1 = 0 To 3
            If System.IO.File.Exists(A_main.BkSpGamFl(L1)) Then
                SetPicImage(PicBk(L1), A_main.BkSpGamFl(L1))

                SetPicImage(PIC99, A_main.BkSpGamFl(L1))
                Dim W = PIC99.Image.Width
                Dim H = PIC99.Image.Height
                ' Same rescale as in FileProHyo: with width 200 and an 800×600 image, 200 × 600 /
                ' 800 = 150.
                PicBk(L1).Height = PicBk(L1).Width * H / W
                BkSpUse(L1) = 1
            Else
                BkSpUse(L1) = 0
            End If

        Next

        If A_start.CltureFlg = True Then
            LB11.Text = "File name :　-"
            LB12.Text = "File size : -"
        Else
            LB11.Text = "ファイル名 :　-"
            LB12.Text = "ファイルサイズ : -"
        End If

        LB13.Text = "**** × ****"
        Exit Sub
L0:
        If A_start.CltureFlg = True Then
            Dim RESU = MsgBox("Unable to display images.", MsgBoxStyle.Exclamation, "Incorrect registration data")

        Else

            Dim RESU = MsgBox("画像の表示ができません。", MsgBoxStyle.Exclamation, "登録データの不正")
        End If
        Me.Close()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RESU As Long

        ' The error trap also covers GetFrmTrs and KanSetK, so a failure there shows the data
        ' error and closes the form without the success message.
        On Error GoTo L0

        If A_start.CltureFlg = True Then
            RESU = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Confirmation")
        Else
            RESU = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If RESU = vbYes Then
            ' Every slot must point to an existing file; the first missing one ends the save,
            ' naming the slot in English in both languages.
            For I = 0 To 3

                If System.IO.File.Exists(A_main.BkSpGamFl(I)) = True Then

                Else
                    Dim EngS() As String = {"Standby", "Action", "Reach", "Hit"}
                    If A_start.CltureFlg = True Then
                        RESU = MsgBox("Cannot confirm Background image! " & "(" & EngS(I) & ")" & vbCrLf & "Please set a background image.", MsgBoxStyle.Exclamation, "ERROR")
                    Else
                        RESU = MsgBox("背景を確認できません!" & "(" & EngS(I) & ")" & vbCrLf & "背景画像を設定してください。", MsgBoxStyle.Exclamation, "ERROR")
                    End If

                    Exit Sub
                End If
            Next
            ' The colour that GetFrmTrs derives from slot 0's image is stored in
            ' A_main.FrmTrsColor as an OLE colour before KanSetK runs.
            Dim AA = A_main.GetFrmTrs(A_main.BkSpGamFl(0))
            A_main.FrmTrsColor = ColorTranslator.ToOle(AA)
            Call A_kankyou.KanSetK()
            If A_start.CltureFlg = True Then
                RESU = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
            Else
                RESU = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
            End If
            UpdEndFlg = True
            Me.Close()
        End If
        Exit Sub
L0:
        If A_start.CltureFlg = True Then
            RESU = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")

        Else

            RESU = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録時エラー")
        End If
        Me.Close()


    End Sub

    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click
        Dim RESU As Short
        ' Without this guard, the -99 sentinel would be used as an array index below.
        If Gindex = -99 Then
            If A_start.CltureFlg = True Then
                RESU = MsgBox("Image not selected!", MsgBoxStyle.Information, "Not selected")
            Else
                RESU = MsgBox("画像が選択されていません！", MsgBoxStyle.Information, "未選択")
            End If
            Exit Sub
        End If


        If A_start.CltureFlg = True Then
            RESU = MsgBox("Do you want to clear the " & GamSyuS(Gindex) & "image", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirmation")
        Else
            RESU = MsgBox(GamSyuS(Gindex) & "の画像をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If
        If RESU <> vbYes Then Exit Sub
        ' Only the current slot is cleared; the thumbnail height set earlier stays as it was.
        A_main.BkSpGamFl(Gindex) = ""
        PicBk(Gindex).Image = Nothing
        BkSpUse(Gindex) = 0
    End Sub

    Private Sub CmdClr2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr2.Click
        Dim RESU As Short
        If A_start.CltureFlg = True Then
            RESU = MsgBox("Clear all images?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirmation")
        Else
            RESU = MsgBox("すべての画像をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If
        If RESU <> vbYes Then Exit Sub
        ' All four slots are cleared whatever the selection, and Gindex keeps its value.
        For L1 = 0 To 3
            A_main.BkSpGamFl(L1) = ""
            PicBk(L1).Image = Nothing
            BkSpUse(L1) = 0
        Next

    End Sub

    Private Sub S_spc_gam_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub PIC99_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PIC99.MouseClick

        If e.Button = Windows.Forms.MouseButtons.Left Then


            If System.IO.File.Exists(A_main.BkSpGamFl(0)) Then
                ' Reads slot 0's file afresh rather than PIC99's image, and treats e.X and e.Y
                ' unchanged as pixel coordinates in it; both Using blocks release the file and the
                ' bitmap once the pixel is read.
                Using src As Image = System.Drawing.Bitmap.FromFile(A_main.BkSpGamFl(0))
                    Using bmp As Bitmap = New Bitmap(src)
                        'クリックした位置の色を取得
                        Dim c As Color = bmp.GetPixel(e.X, e.Y)
                        'フォームに色を表示
                        LB1.Text = c.ToString & ":a=" & c.A
                        LB2.Text = e.X & ":" & e.Y
                    End Using
                End Using
            End If


        End If


        '右クリック
        If e.Button = Windows.Forms.MouseButtons.Right Then
            '元の画像を取得する
            Dim b As Image = PIC99.Image
            ' A right click redraws PIC99's current image onto itself through a one-entry remap
            ' table that maps Color.Black to the colour built by FromArgb(0, 0, 0).
            Dim g As Graphics = Graphics.FromImage(b)

            'ImageAttributesオブジェクトの作成
            Dim ia As New ImageAttributes()
            'ColorMapオブジェクトの作成
            Dim cm As ColorMap() = New ColorMap(0) {}
            cm(0) = New ColorMap()
            cm(0).OldColor = Color.Black
            cm(0).NewColor = Color.FromArgb(0, 0, 0)
            '変換情報を設定
            ia.SetRemapTable(cm)

            ' The destination rectangle equals the full image size, so the image is redrawn
            ' without scaling.
            g.DrawImage(b, New Rectangle(New Point(), b.Size),
                    0, 0, b.Width, b.Height, GraphicsUnit.Pixel, ia)
            ' The Graphics and the ImageAttributes are disposed after drawing, while the image
            ' stays with PIC99.
            g.Dispose()
            ia.Dispose()
            PIC99.Image = b
        End If




    End Sub

    Private Sub BkGamCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BkGamCk1.Click
        ' Show opens SltBfrm without blocking, unlike the ShowDialog used for SltBfrmCK.
        SltBfrm.Show()

    End Sub

    Private Sub BkGamCk2_Click(sender As Object, e As EventArgs) Handles BkGamCk2.Click
        ' Steps A_main.BkGamNo through 0, 1, 2, 3 and wraps around, so 3 becomes 0.
        If A_main.BkGamNo < 3 Then
            A_main.BkGamNo = A_main.BkGamNo + 1
        Else
            A_main.BkGamNo = 0
        End If

        ' Shows the new number in SltBfrm's TextBox1, then makes that number's PIC control visible
        ' and hides some of the others.
        SltBfrm.TextBox1.Text = A_main.BkGamNo
        Select Case A_main.BkGamNo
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

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
