' Lets the user choose a background image, shows its path, byte size, pixel size and scale against
' the screen resolution GAM_W×GAM_H, and saves the chosen path. Load sets the English captions,
' runs KanriRead and KanRead7, shows the resolution, loads the current BackGamFNM through GamSet,
' and fills the details with FileProHyo. BkSpUse is the shared state: it is 1 while a loaded image
' stands behind BackGamFNM and 0 after a clear or when the file is missing. Clicks on PICX pick,
' inspect or preview the image, and CmdUpd saves it through KanSet7 and KanSetK.
Imports System.IO

Public Class S_spb_gam
    ''' <summary>
    ''' Set to 1 only after an image has loaded into PICX. FileProHyo and the middle-click preview
    ''' check it before using BackGamFNM.
    ''' </summary>
    Dim BkSpUse As Short
    ''' <summary>
    ''' Becomes True only after a confirmed, successful save, just before the form closes.
    ''' </summary>
    Dim UpdEndFlg As Boolean

    Private Sub S_spb_gam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset on each load, so it turns True only after a save during this showing of the form.
        UpdEndFlg = False
        Call Clture_hyo()

        Try
            ' These two calls run before GAM_W, GAM_H and BackGamFNM are used below.
            Call KanriRead()
            Call KanRead7()

            If CltureFlg Then
                LB101.Text = "Screen resolution " & GAM_W & "×" & GAM_H
            Else
                LB101.Text = "画面解像度 " & GAM_W & "×" & GAM_H
            End If

            Call GamSet()
            Call FileProHyo()

        Catch ex As Exception
            ' Any failure in the load steps is only reported, and the form stays open.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' Sets English captions only when CltureFlg is True. Otherwise the designer texts stay.
    ''' </summary>
    Private Sub Clture_hyo()

        If CltureFlg = True Then
            Me.Text = " Wining Image"
            LB11.Text = "File Name"
            LB12.Text = "File Size"
            LB34.Text = "Image Size"
            LB35.Text = "Elasticity"
            LB21.Text = "Left Click : Select Case Image file"
            LB22.Text = "Right click : Display information"
            LB23.Text = "Wheel (center) click : Full screen display"
            CmdClr1.Text = "Clear"
            CmdUpd.Text = "Save"
            GroupBox1.Text = "Image Data"

        End If
    End Sub

    ''' <summary>
    ''' Shows the stored background if its file exists and sets BkSpUse from that. Any runtime error
    ''' jumps to L0, which warns and closes the form.
    ''' </summary>
    Private Sub GamSet()

        On Error GoTo L0

        Dim IX, IY As Long

        If System.IO.File.Exists(BackGamFNM) Then
            Call SetPicImage(PICX, BackGamFNM)
            Call SetPicImage(PIC99, BackGamFNM)
            ' PIC99 holds the image only to read its pixel size.
            IX = PIC99.Image.Width
            IY = PIC99.Image.Height

            ' Keeps PICX's width and gives it the screen's aspect ratio. For example, width 400
            ' with 1920×1080 gives 400*1080/1920 = 225.
            PICX.Height = CInt(PICX.Width * (GAM_H / GAM_W))
            BkSpUse = 1

        Else
            BkSpUse = 0

        End If

        ' These placeholders are overwritten by FileProHyo during Load when an image is present.
        If CltureFlg = True Then
            LB11.Text = "File name :　-"
            LB12.Text = "File size : -"
        Else
            LB11.Text = "ファイル名 :　-"
            LB12.Text = "ファイルサイズ : -"
        End If

        LB13.Text = "**** × ****"
        LB14.Text = "**** × ****"

        Exit Sub

L0:
        If CltureFlg = True Then
            IY = MsgBox("Unable to display images.", MsgBoxStyle.Exclamation, "Incorrect registration data")
        Else
            IY = MsgBox("画像の表示ができません。", MsgBoxStyle.Exclamation, "登録データの不正")
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' After a Yes, forgets the path and blanks the preview. Nothing is written until CmdUpd.
    ''' </summary>
    Private Sub CmdClr1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr1.Click

        Dim KK As Short

        If CltureFlg = True Then
            KK = MsgBox("Do you want to clear image", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirmation")
        Else
            KK = MsgBox("画像をクリアしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If

        If KK <> vbYes Then
            Exit Sub
        End If

        BackGamFNM = ""
        PICX.Image = Nothing
        BkSpUse = 0

    End Sub

    Private Sub PICX_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PICX.Click

    End Sub

    Private Sub PICX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PICX.MouseClick

        ' Every button branch refreshes the detail labels.
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            Call FileProHyo()

            ' The preview dialog opens modally only when an image is loaded, receiving the path
            ' through AtaGamFT with GamHyoFlg3 set to 0.
            If BkSpUse = 1 Then
                GamHyoFlg3 = 0
                AtaGamFT = BackGamFNM
                Ut01.ShowDialog()
            End If
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call FileProHyo()
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Call GamFileSel()
            Call FileProHyo()
        End If

    End Sub

    '画像選択
    Private Sub GamFileSel()

        Dim SFD As New OpenFileDialog()

        With SFD
            ' Opens in the current image's folder, or the default folder when none is set.
            .InitialDirectory = If(BackGamFNM = "", "", Path.GetDirectoryName(BackGamFNM))

            If CltureFlg = True Then
            Else
            End If
            If CltureFlg = True Then
                .Filter = "Image file(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            Else
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            End If
            .FilterIndex = 1
            .RestoreDirectory = True
            If SFD.ShowDialog() = DialogResult.OK Then
                Try
                    ' The image is loaded before BackGamFNM and BkSpUse change, so a file that
                    ' fails to load leaves the previous choice intact.
                    Call SetPicImage(PICX, SFD.FileName)
                    BackGamFNM = SFD.FileName
                    BkSpUse = 1
                Catch ex As Exception
                    If CltureFlg = True Then
                        MsgBox("Unable to display images.", MsgBoxStyle.Exclamation, "ERROR")
                    Else
                        MsgBox("画像の表示ができません。", MsgBoxStyle.Exclamation, "ERROR")
                    End If
                End Try

            End If
        End With
        ' Lets pending window messages run after the dialog closes, before the caller refreshes
        ' the labels.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Resets the title and labels, then fills them only when BkSpUse is 1. For example, a
    ''' 3840×2160 image on a 1920×1080 screen shows 2.000×2.000.
    ''' </summary>
    Private Sub FileProHyo()
        If CltureFlg = True Then
            Me.Text = "Background"
            LB11.Text = "File name :　-"
            LB12.Text = "File size : -"
        Else
            Me.Text = "背景"
            LB11.Text = "ファイル名 :　-"
            LB12.Text = "ファイルサイズ : -"
        End If

        LB13.Text = "****×****"
        LB14.Text = "****×****"

        If BkSpUse = 1 Then
            Dim IX, IY As Long

            If CltureFlg = True Then
                LB11.Text = "File name : " & BackGamFNM
                ' "#,###" groups digits, so 1234567 bytes shows as 1,234,567.
                LB12.Text = "File size : " & Format(FileLen(BackGamFNM), "#,###") & " Byte"

                ' The file is reloaded into PIC99 on every refresh to read its current pixel size.
                Call SetPicImage(PIC99, BackGamFNM)
                IX = PIC99.Image.Width
                IY = PIC99.Image.Height

                LB13.Text = IX & "×" & IY
                LB14.Text = Format(IX / GAM_W, "0.000") & "×" & Format(IY / GAM_H, "0.000") & " (Times)"
            Else
                LB11.Text = "ファイル名 : " & BackGamFNM
                LB12.Text = "ファイルサイズ : " & Format(FileLen(BackGamFNM), "#,###") & " Byte"

                Call SetPicImage(PIC99, BackGamFNM)
                IX = PIC99.Image.Width
                IY = PIC99.Image.Height

                LB13.Text = IX & "×" & IY
                LB14.Text = Format(IX / GAM_W, "0.000") & "×" & Format(IY / GAM_H, "0.000") & " (倍)"
            End If


        End If

    End Sub

    ''' <summary>
    ''' Saving needs a Yes and an existing image file, then runs KanSet7 followed by KanSetK. Any
    ''' runtime error goes to L0.
    ''' </summary>
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        On Error GoTo L0

        Dim IX As Long

        If CltureFlg = True Then
            IX = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirmation")
        Else
            IX = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If IX <> vbYes Then
            Exit Sub
        End If

        ' A missing file shows a warning and leaves the form open, with nothing saved.
        If System.IO.File.Exists(BackGamFNM) Then
        Else
            If CltureFlg = True Then
                IX = MsgBox("Cannot confirm Background image!" & vbCrLf & "Please set a background image.", MsgBoxStyle.Exclamation Or vbOKOnly, "ERROR")
            Else
                IX = MsgBox("背景を確認できません!" & vbCrLf & "背景画像を設定してください。", MsgBoxStyle.Exclamation Or vbOKOnly, "ERROR")
            End If
            Exit Sub


        End If

        BackGamFNM = BackGamFNM

        Call KanSet7()
        Call KanSetK()

        If CltureFlg = True Then
            IX = MsgBox("Saved.", MsgBoxStyle.Information Or vbOKOnly, "Result")
        Else
            IX = MsgBox("登録しました。", MsgBoxStyle.Information Or vbOKOnly, "結果")
        End If

        ' The flag is set before closing, so it records the completed save.
        UpdEndFlg = True
        Me.Close()
        Exit Sub

L0:
        ' A runtime error during saving is reported, and the form closes.
        If CltureFlg = True Then
            IX = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            IX = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録時エラー")
        End If
        Me.Close()
    End Sub

    Private Sub S_spb_gam_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form once it has closed, on every close path.
        Dispose()
    End Sub

End Class
