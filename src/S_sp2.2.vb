' Lets the user assign image files to ten slots shown in picture boxes PIC0 to PIC9, inspect one
' slot at a time and save the result. Load calls KanriRead and KanRead5, binds the boxes into
' PicBk with one shared click handler, then GamSet marks each slot in AtaUse by whether its path
' in AtaGam exists and loads the existing ones. A click stores the slot in Gindex, which the info,
' file-selection and clear routines all read afterwards. Save calls KanSet5 and closes the form.
Imports System.Windows.Forms
Public Class S_sp2
    ''' <summary>
    ''' Selected slot 0 to 9, or -99 until a box has been clicked; CmdClr1 refuses to act while it
    ''' is -99.
    ''' </summary>
    Private Gindex As Short

    ''' <summary>
    ''' The position in this array is the slot number used to index AtaGam and AtaUse.
    ''' </summary>
    Private PicBk(9) As PictureBox 'ピクチャーボックスコントロール配列."PIC0"〜"PIC9"

    Private Sub S_sp2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub S_sp2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Runs outside the Try, so captions are set even when the reads below fail.
        Clture_hyo()
        Try
            KanriRead()
            KanRead5()
            Dim buf As String
            Dim index As Short
            For index = 0 To 9
                buf = "PIC" & CStr(index)
                ' Looks the box up by its name; a missing control leaves Nothing here, AddHandler
                ' then throws, and the Catch shows the message with the form left open.
                PicBk(index) = Me.Controls(buf)
            Next
            For index = 0 To 9
                AddHandler PicBk(index).MouseClick, AddressOf PicBk_MouseClick
            Next

            If CltureFlg Then
                LB101.Text = "Screen resolution " & CStr(GAM_W) & "×" & CStr(GAM_H)
            Else
                LB101.Text = "画面解像度 " & CStr(GAM_W) & "×" & CStr(GAM_H)
            End If

            Gindex = -99
            LBH1.Text = CStr(Drm_suu)


            ' Must come after PicBk is filled, because it loads images into and resizes those
            ' boxes.
            GamSet()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Changes captions only when CltureFlg is set; otherwise the existing captions stay.
    ''' </summary>
    Private Sub Clture_hyo()
        If CltureFlg Then
            Me.Text = " Wining Image"
            Me.LB1.Text = "Number of drums used"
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
        ' Done after the caption change so LBH1 sits 20 pixels right of LB1 at its current width.
        LBH1.Left = LB1.Left + LB1.Width + 20
    End Sub

    Private Sub GamSet()

        ' Any failure here, such as an unreadable image, shows a message and closes the form.
        On Error GoTo Err_

        Dim index As Short

        For index = 0 To 9
            ' File.Exists is false for an empty path, so a cleared slot becomes unused.
            If System.IO.File.Exists(AtaGam(index)) Then
                AtaUse(index) = 1
            Else
                AtaUse(index) = 0
            End If
        Next

        For index = 0 To 9
            If AtaUse(index) = 1 Then
                SetPicImage(PicBk(index), AtaGam(index))
            End If
        Next
        For index = 0 To 9
            ' Keeps the screen's aspect ratio: width 160 with GAM_W 1920 and GAM_H 1080 gives 160
            ' × 0.5625 = 90.
            PicBk(index).Height = CInt(PicBk(0).Width * (GAM_H / GAM_W))
        Next

        If CltureFlg Then
            Me.LB11.Text = "File name :　-"
            Me.LB12.Text = "File size : -"
        Else
            Me.LB11.Text = "ファイル名 :　-"
            Me.LB12.Text = "ファイルサイズ : -"
        End If

        LB13.Text = "**** × ****"
        LB14.Text = "**** × ****"

        Exit Sub

        '=========== エラー処理 ===========
Err_:

        Dim buf As Long
        If CltureFlg Then
            buf = MsgBox("Unable to display images.", MsgBoxStyle.Exclamation, "Incorrect registration data")
        Else
            buf = MsgBox("画像の表示ができません。", MsgBoxStyle.Exclamation, "登録データの不正")
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Copies the loaded image into a new Bitmap so the file is released when the Using block
    ''' disposes the original; the previous image is disposed only after the box holds the new one.
    ''' </summary>
    Private Sub SetPicImage(ByVal pb As PictureBox, ByVal path As String)
        Dim old As Image = pb.Image
        Using img As Image = Image.FromFile(path)
            pb.Image = New Bitmap(img)
        End Using
        If old IsNot Nothing Then old.Dispose()
    End Sub

    Private Sub PicBk_MouseClick(sender As Object, e As MouseEventArgs)

        Dim index As Integer
        Dim buf As Integer

        index = CtrlArr.GetIndex(sender, PicBk)
        Gindex = index

        ' Resets every border, then marks the clicked box as the selected one.
        For buf = 0 To 9
            PicBk(buf).BorderStyle = BorderStyle.Fixed3D
        Next
        PicBk(index).BorderStyle = BorderStyle.FixedSingle
        '入力されたボタン毎の処理
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            'ホイール(センター)クリック
            FileProHyo()
            ' Only a used slot opens Ut01; GamHyoFlg3 and AtaGamFT are set before the dialog is
            ' shown.
            If AtaUse(Gindex) = 1 Then
                GamHyoFlg3 = 0
                AtaGamFT = AtaGam(Gindex)
                Ut01.ShowDialog()
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            '右クリック
            FileProHyo()

        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Selection comes first so the information shown afterwards reflects a newly chosen
            ' file.
            GamFileSel()
            FileProHyo()
        End If

    End Sub

    ''' <summary>
    ''' Resets the labels to placeholders first, so an unused slot shows only its number.
    ''' </summary>
    Private Sub FileProHyo()
        If CltureFlg Then
            Me.LB11.Text = "File name :　-"
            Me.LB12.Text = "File size : -"
        Else
            Me.LB11.Text = "ファイル名 :　-"
            Me.LB12.Text = "ファイルサイズ : -"
        End If
        Me.LB13.Text = "****×****"
        Me.LB14.Text = "****×****"
        ' Slots are shown counting from 1, so slot 0 appears as №1.
        Me.LB10.Text = "№" & CStr(Gindex + 1)
        If AtaUse(Gindex) = 1 Then
            Dim lngW As Long
            Dim lngH As Long
            If CltureFlg Then
                Me.LB11.Text = "File name : " & AtaGam(Gindex)
                ' With the "#,###" format, 1234567 bytes shows as 1,234,567, while a zero-length
                ' file gives an empty number.
                Me.LB12.Text = "File size : " & Format(FileLen(AtaGam(Gindex)), "#,###") & " Byte"
                SetPicImage(PIC99, AtaGam(Gindex))
                ' The size is the width and height of PIC99 less 2 pixels, and the ratio is
                ' against the screen: 1922 wide on a 1920 screen gives 1920 and 1.000.
                lngW = PIC99.Width - 2
                lngH = PIC99.Height - 2
                Me.LB13.Text = CStr(lngW) & "×" & CStr(lngH)
                Me.LB14.Text = Format(lngW / GAM_W, "0.000") & "×" & Format(lngH / GAM_H, "0.000") & " (Times)"
            Else
                Me.LB11.Text = "ファイル名 : " & AtaGam(Gindex)
                Me.LB12.Text = "ファイルサイズ : " & Format(FileLen(AtaGam(Gindex)), "#,###") & " Byte"
                SetPicImage(PIC99, AtaGam(Gindex))
                lngW = PIC99.Width - 2
                lngH = PIC99.Height - 2
                Me.LB13.Text = CStr(lngW) & "×" & CStr(lngH)
                Me.LB14.Text = Format(lngW / GAM_W, "0.000") & "×" & Format(lngH / GAM_H, "0.000") & " (倍)"
            End If
        End If
    End Sub

    Private Sub GamFileSel()
        Dim Openfile1 As OpenFileDialog
        Openfile1 = New OpenFileDialog()
        With Openfile1
            ' An empty path is passed through unchanged; otherwise the dialog opens in the folder
            ' of the slot's current file.
            .InitialDirectory = If(String.IsNullOrEmpty(AtaGam(Gindex)), AtaGam(Gindex), System.IO.Path.GetDirectoryName(AtaGam(Gindex)))
            If CltureFlg Then
                .Filter = "Image file(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG"
            Else
                .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG"
            End If
            .FilterIndex = 1
            .RestoreDirectory = True
            If Openfile1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' The image is loaded before the path is stored, so a failed load leaves the
                    ' slot's path and flag as they were.
                    SetPicImage(PicBk(Gindex), Openfile1.FileName)
                    AtaGam(Gindex) = Openfile1.FileName
                    AtaUse(Gindex) = 1
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, "IMAGE ERR")
                End Try
            End If
        End With
        Application.DoEvents()
    End Sub

    Private Sub CmdUpd_Click(sender As System.Object, e As System.EventArgs) Handles CmdUpd.Click

        ' Any error while saving shows a message and closes the form.
        On Error GoTo Err_
        Dim buf As Long
        If CltureFlg Then
            buf = MsgBox("Do you want to save your settings?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Confirmation")
        Else
            buf = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        ' 6 is the Yes result of the message box; any other answer leaves everything unsaved.
        If buf <> 6 Then
            Exit Sub
        End If

        KanSet5()

        If CltureFlg Then
            buf = MsgBox("Saved.", MsgBoxStyle.Information, "Result")
        Else
            buf = MsgBox("登録しました。", MsgBoxStyle.Information, "結果")
        End If
        Me.Close()
        Exit Sub

        '=========== エラー処理 ===========
Err_:

        If CltureFlg Then
            buf = MsgBox("Data is incorrect.", MsgBoxStyle.Exclamation, "Error")
        Else
            buf = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録時エラー")
        End If
        Me.Close()
    End Sub

    Private Sub CmdClr1_Click(sender As System.Object, e As System.EventArgs) Handles CmdClr1.Click
        ' Needs a selected slot, since Gindex indexes the arrays below.
        If Gindex = -99 Then
            If CltureFlg Then
                MsgBox("Image not selected!", vbInformation, "Not selected")
            Else
                MsgBox("画像が選択されていません！", vbInformation, "未選択")
            End If
            Exit Sub
        End If
        Dim bufI As Short
        If CltureFlg Then
            bufI = MsgBox("Do you want to clear the NO-" & CStr(Gindex + 1) & "image", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirmation")
        Else
            bufI = MsgBox("NO-" & CStr(Gindex + 1) & "の画像をクリアしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If bufI <> 6 Then
            Exit Sub
        End If
        ' An empty path makes GamSet treat this slot as unused the next time it runs.
        AtaGam(Gindex) = ""
        PicBk(Gindex).Image = Nothing
        AtaUse(Gindex) = 0

    End Sub

    Private Sub CmdClr2_Click(sender As System.Object, e As System.EventArgs) Handles CmdClr2.Click

        Dim bufI As Short
        If CltureFlg Then
            bufI = MsgBox("Clear all images?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Confirmation")
        Else
            bufI = MsgBox("すべての画像をクリアしますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        End If
        If bufI <> 6 Then
            Exit Sub
        End If
        Dim index As Short

        ' Resets all ten slots the same way CmdClr1 resets one.
        For index = 0 To 9
            AtaGam(index) = ""
            PicBk(index).Image = Nothing
            AtaUse(index) = 0
        Next

    End Sub

End Class
