' Edits two shared values: an image file path and a lottery title. Load reads them via KanriRead
' and KanRead7 and shows them in TXT1 and TXT2. The file button can set the path from a dialog.
' Save copies both boxes back and calls KanSet7.
Option Explicit On
Public Class S_sp4
    Dim PicWW As Single
    Dim PicHH As Single
    Dim PicLeft As Integer
    Dim PicTop As Integer
    Dim PreTrsDrmFlg As Boolean
    Private Sub S_sp4_FormClosed(sender As Object,
                                ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before the Try, so English text appears even when reading the settings
        ' fails.
        Clture_hyo()
        Try
            ' Both reads must finish before the boxes are filled; if either throws, the error is
            ' shown and the form stays open.
            KanriRead()
            KanRead7()
            TXT1.Text = BackGamFNM
            TXT2.Text = SlotFormName
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try
    End Sub
    Private Sub Clture_hyo()
        If CltureFlg = True Then
            Me.Text = "Background image and title"
            LB1.Text = "File name"
            LB2.Text = "Lottery title"
            CmdS0.Text = "File"
            CmdUpd.Text = "Save"
        End If
    End Sub
    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click
        Using ofs As New OpenFileDialog
            With ofs
                ' The dialog opens in the current image's folder only when a path is already set.
                If BackGamFNM <> "" Then
                    .InitialDirectory = System.IO.Path.GetDirectoryName(BackGamFNM)
                End If
                If CltureFlg = True Then
                    .Filter =
                    "Image file(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG"
                Else
                    .Filter =
                    "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG"
                End If
                .FilterIndex = 1
                .RestoreDirectory = True
                ' Choosing a file updates BackGamFNM at once, before Save is pressed; Cancel
                ' leaves it unchanged.
                If ofs.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    BackGamFNM = ofs.FileName
                    TXT1.Text = BackGamFNM
                End If
            End With
        End Using
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any failure from here on, including one in KanSet7, goes to Err_, which warns and closes
        ' the form.
        On Error GoTo Err_
        Dim ret
        If CltureFlg = True Then
            ret = MsgBox("Do you want to save your settings?", vbYesNo + vbQuestion, "Confirmation")
        Else
            ret = MsgBox("設定を登録しますか？", vbYesNo + vbInformation, "確認")
        End If
        ' Answering No returns with nothing changed and the form still open.
        If ret <> vbYes Then
            Exit Sub
        End If
        ' The boxes are copied into the shared values first, so KanSet7 uses the edited text.
        BackGamFNM = TXT1.Text                        '背景画面ファイル名
        SlotFormName = TXT2.Text                     '抽選表題

        KanSet7()

        If CltureFlg = True Then
            ret = MsgBox("Saved.", vbInformation, "Result")
        Else
            ret = MsgBox("登録しました。", vbInformation, "結果")
        End If

        Me.Close()
        Exit Sub
' Values copied before the failure stay changed.
Err_:
        If CltureFlg = True Then
            ret = MsgBox("Data is incorrect.(Update)", vbExclamation, "Caution")
        Else
            ret = MsgBox("データが不正です。(Update)", vbExclamation, "注意")
        End If
        Me.Close()
    End Sub
End Class
