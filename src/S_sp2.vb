' Lets the user assign an image file to each of ten slots, view each image's file details and its
' size relative to the screen, clear slots, and save the result. On load, stored settings are
' read, the controls PIC0–PIC9 are gathered into PicBk with one shared click handler, and GamSet
' loads every slot whose path in AtaGam still exists on disk. A click sets Gindex, which every
' later handler reads. A left click opens a file dialog, a right click shows details, and a middle
' click shows details and then opens Ut01 full screen. Clears change only AtaGam, AtaUse and the
' boxes in memory, and CmdUpd persists them through KanSet5 after the user confirms.
Imports System.IO

Public Class S_sp2

    ''' <summary>
    ''' Selected slot, 0–9, or -99 while nothing has been clicked yet; CmdClr1 checks for -99 before
    ''' it clears anything.
    ''' </summary>
    Private Gindex As Short

    Private Sub S_sp2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Indices 0–9 line up with the slot indices in AtaGam and AtaUse.
    ''' </summary>
    Private PicBk(9) As PictureBox

    Private Sub S_sp2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Runs outside the Try, so the English captions are set even if reading the settings
        ' fails.
        Clture_hyo()
        Try
            KanriRead()
            KanRead5()

            Dim PicNo As Short = 0
            Dim PicNam As String
            Do
                PicNam = "PIC" & CStr(PicNo)
                ' Each box is looked up by its name on the form, so PIC0 becomes slot 0 and PIC9
                ' becomes slot 9.
                PicBk(PicNo) = Me.Controls(PicNam)

                PicNo = PicNo + 1
            Loop Until PicNo > 9

            For PicNo = 0 To 9
                AddHandler PicBk(PicNo).MouseClick, AddressOf PicBk_MouseClick
            Next

            If CltureFlg Then
                LB101.Text = "Screen resolution " & CStr(GAM_W) & "×" & CStr(GAM_H)
            Else
                LB101.Text = "画面解像度 " & CStr(GAM_W) & "×" & CStr(GAM_H)
            End If

            ' Stays -99 until a picture box is clicked, because only PicBk_MouseClick assigns it.
            Gindex = -99

            LBH1.Text = CStr(Drm_suu)

            ' Must run after PicBk is filled, because GamSet writes images and heights into those
            ' boxes.
            GamSet()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")

        End Try
    End Sub

    Private Sub Clture_hyo()

        If CltureFlg Then
            Me.Text = " Wining Image"

            LB1.Text = "Number of drums used"
            LB11.Text = "File Name"
            LB12.Text = "File Size"
            LB34.Text = "Image Size"
            LB35.Text = "Elasticity"

            LB21.Text = "Left Click : Select Case Image file"
            LB22.Text = "Right click : Select image and display information"
            LB23.Text = "Wheel (center) click : Full screen display"

            LB51.Text = "Bad luck"
            LB52.Text = "Lose"

            CmdClr1.Text = "Clear"
            CmdClr2.Text = "All Clear"
            CmdUpd.Text = "Save"

            GroupBox1.Text = "Image Data"

        End If

        ' Set after the caption text changes, so the count sits 20 pixels past the caption's
        ' current width.
        LBH1.Left = LB1.Left + LB1.Width + 20

    End Sub

    Private Sub GamSet()
        ' Any failure in the loops below, such as an image that cannot be loaded, jumps to L0 and
        ' closes the form.
        On Error GoTo L0

        Dim i As Short

        i = 0
        Do
            ' A path that no longer exists is marked unused, but the path itself stays in AtaGam.
            If File.Exists(AtaGam(i)) Then
                AtaUse(i) = 1
            Else
                AtaUse(i) = 0
            End If
            i = i + 1
        Loop Until i > 9

        i = 0
        Do
            If AtaUse(i) = 1 Then
                PicBk(i).Image = LoadCopy(AtaGam(i))
            End If
            i = i + 1
        Loop Until i > 9

        i = 0
        Do
            ' Gives every box the screen's aspect ratio, based on the first box's width; for
            ' example, a width of 160 at 1920×1080 gives 160 × 0.5625 = 90.
            PicBk(i).Height = PicBk(0).Width * (GAM_H / GAM_W)
            i = i + 1
        Loop Until i > 9

        If CltureFlg Then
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
        If CltureFlg Then
            MsgBox("Unable to display images.", MsgBoxStyle.Exclamation, "Incorrect registration data")
        Else
            MsgBox("画像の表示ができません。", MsgBoxStyle.Exclamation, "登録データの不正")
        End If
        Me.Close()

    End Sub

    Private Sub PicBk_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Maps the clicked control back to its position in PicBk, which is also its slot number.
        Dim i As Integer = CtrlArr.GetIndex(sender, PicBk)

        Gindex = i

        Dim j As Integer

        For j = 0 To 9

            ' All borders are reset first, so only the clicked box keeps the single-line border.
            PicBk(j).BorderStyle = BorderStyle.Fixed3D

        Next

        PicBk(i).BorderStyle = BorderStyle.FixedSingle

        If e.Button = Windows.Forms.MouseButtons.Middle Then
            FileProHyo()

            ' Full-screen display only opens for a slot in use; GamHyoFlg3 and AtaGamFT are set
            ' before Ut01 is shown modally.
            If AtaUse(Gindex) = 1 Then
                GamHyoFlg3 = 0
                AtaGamFT = AtaGam(Gindex)
                Ut01.ShowDialog()
            End If

        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            FileProHyo()
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The details are refreshed after the dialog closes, so they show the new file, or the
            ' old one if the dialog was cancelled.
            GamFileSel()
            FileProHyo()
        End If

    End Sub

    Private Sub FileProHyo()
        Dim W, Hh As Long

        ' The placeholders are written first, so an unused slot shows dashes instead of the
        ' previous slot's details.
        If CltureFlg Then
            LB11.Text = "File name :　-"
            LB12.Text = "File size : -"
        Else
            LB11.Text = "ファイル名 :　-"
            LB12.Text = "ファイルサイズ : -"
        End If
        LB13.Text = "****×****"
        LB14.Text = "****×****"

        LB10.Text = "№" & CStr(Gindex + 1)

        If AtaUse(Gindex) = 1 Then

            If CltureFlg Then
                LB11.Text = "File name : " & AtaGam(Gindex)
                LB12.Text = "File size : " & Format(FileLen(AtaGam(Gindex)), "#,###") & " Byte"

                SetPicImage(PIC99, AtaGam(Gindex))

                ' PIC99 holds the image only to read its pixel size, e.g. 800×600.
                W = PIC99.Image.Width
                Hh = PIC99.Image.Height

                LB13.Text = CStr(W) & "×" & CStr(Hh)

                ' Image size divided by screen size; for example, 960×540 on a 1920×1080 screen
                ' gives 0.500×0.500.
                LB14.Text = Format(W / GAM_W, "0.000") & "×" & Format(Hh / GAM_H, "0.000") & " (Times)"

            Else

                LB11.Text = "ファイル名 : " & AtaGam(Gindex)
                LB12.Text = "ファイルサイズ : " & Format(FileLen(AtaGam(Gindex)), "#,###") & " Byte"

                SetPicImage(PIC99, AtaGam(Gindex))

                W = PIC99.Image.Width
                Hh = PIC99.Image.Height

                LB13.Text = CStr(W) & "×" & CStr(Hh)

                LB14.Text = Format(W / GAM_W, "0.000") & "×" & Format(Hh / GAM_H, "0.000") & " (倍)"

            End If

        End If

    End Sub

    Private Sub GamFileSel()

        Dim ofd As New OpenFileDialog()

        With ofd

            ' When the slot already has a file, the dialog opens in that file's folder.
            If AtaGam(Gindex) <> "" Then
                .InitialDirectory = Path.GetDirectoryName(AtaGam(Gindex))
            End If

            If CltureFlg Then
                .Filter = "Image file(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            Else
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG;*.bmp;*.gif;*.jpg;*.png"
            End If

            .FilterIndex = 1

            .RestoreDirectory = True

            If ofd.ShowDialog() = DialogResult.OK Then

                Try
                    ' The image is loaded before the path and flag are stored, so a file that
                    ' fails to load leaves the slot's previous entry unchanged.
                    SetPicImage(PicBk(Gindex), ofd.FileName)
                    AtaGam(Gindex) = ofd.FileName

                    AtaUse(Gindex) = 1
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
                End Try

            End If

        End With

        ' Lets the form repaint after the dialog closes, before FileProHyo reads the image.
        Application.DoEvents()

    End Sub

    Private Sub CmdUpd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdUpd.Click

        ' Errors raised while saving go to L0, which reports bad data and closes the form.
        On Error GoTo L0

        Dim kotae As Long

        If CltureFlg Then
            kotae = MsgBox("Do you want to save your settings?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2, "Confirmation")
        Else
            kotae = MsgBox("設定を登録しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If kotae = MsgBoxResult.Yes Then

            ' Persisting the settings happens only here; closing the form by other means leaves
            ' the saved settings as they were.
            KanSet5()

            If CltureFlg Then
                kotae = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
            Else
                kotae = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
            End If

            Me.Close()
        End If

        Exit Sub

L0:

        If CltureFlg Then
            kotae = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            kotae = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録時エラー")
        End If

        Me.Close()

    End Sub

    Private Sub CmdClr1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClr1.Click

        Dim kotae As Short

        ' Without this check, Gindex -99 would be used as an array index below.
        If Gindex = -99 Then
            If CltureFlg Then
                kotae = MsgBox("Image not selected!", MsgBoxStyle.Information, "Not selected")
            Else
                kotae = MsgBox("画像が選択されていません！", MsgBoxStyle.Information, "未選択")
            End If

            Exit Sub
        End If

        If CltureFlg Then
            kotae = MsgBox("Do you want to clear the NO-" & CStr(Gindex + 1) & "image", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirmation")
        Else
            kotae = MsgBox("NO-" & CStr(Gindex + 1) & "の画像をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If kotae = MsgBoxResult.Yes Then

            ' The clear is in memory only; it stays after closing only if Save is used.
            AtaGam(Gindex) = ""
            PicBk(Gindex).Image = Nothing
            AtaUse(Gindex) = 0

        End If

    End Sub

    Private Sub CmdClr2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdClr2.Click

        Dim kotae As Short
        Dim i As Short

        If CltureFlg Then
            kotae = MsgBox("Clear all images?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Confirmation")
        Else
            kotae = MsgBox("すべての画像をクリアしますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "確認")
        End If

        If kotae = MsgBoxResult.Yes Then

            ' Resets all ten slots: the path, the displayed image and the in-use flag.
            i = 0
            Do

                AtaGam(i) = ""
                PicBk(i).Image = Nothing
                AtaUse(i) = 0

                i = i + 1
            Loop Until i > 9

        End If

    End Sub

    ''' <summary>
    ''' Clicks on PIC0 are handled by PicBk_MouseClick, which Load attaches; this handler does
    ''' nothing.
    ''' </summary>
    Private Sub PIC0_Click(sender As Object, e As EventArgs) Handles PIC0.Click

    End Sub
End Class
